<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Operations_Production_Module2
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Operations_Production_Module2))
        Me.P_Employee_Actions = New System.Windows.Forms.Panel()
        Me.CB_Employee = New System.Windows.Forms.ComboBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.T_CARAT = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.CB_PRINT = New System.Windows.Forms.CheckBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.T_REF_NUMBER = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.T_NOTES = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.T_Qty = New System.Windows.Forms.TextBox()
        Me.CB_Description = New System.Windows.Forms.ComboBox()
        Me.B_OUT = New System.Windows.Forms.Button()
        Me.B_IN = New System.Windows.Forms.Button()
        Me.CB_Stock_Type = New System.Windows.Forms.ComboBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.T_Weight = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.L_Employee_Name = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.CB_Skip_In_Out = New System.Windows.Forms.CheckBox()
        Me.CB_Filter_Type = New System.Windows.Forms.ComboBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.DTP_From = New System.Windows.Forms.DateTimePicker()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.DTP_TO = New System.Windows.Forms.DateTimePicker()
        Me.DG_Employee_Details = New System.Windows.Forms.DataGridView()
        Me.Column2 = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.T_Employee_Filter = New System.Windows.Forms.TextBox()
        Me.DG_Employees = New System.Windows.Forms.DataGridView()
        Me.Column1 = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.T_Total_Diff = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.T_Total_Out = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.T_Total_In = New System.Windows.Forms.TextBox()
        Me.B_Close = New System.Windows.Forms.Button()
        Me.BP_Refresh = New System.Windows.Forms.Button()
        Me.B_FINISHED_GOODS = New System.Windows.Forms.Button()
        Me.Timer_Scale = New System.Windows.Forms.Timer(Me.components)
        Me.P_Action = New System.Windows.Forms.Panel()
        Me.B_CANCEL = New System.Windows.Forms.Button()
        Me.B_Update_Out = New System.Windows.Forms.Button()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.T_OUT_Updated = New System.Windows.Forms.TextBox()
        Me.B_Reprint_Slip = New System.Windows.Forms.Button()
        Me.P_Transfer_Between_Suppliers = New System.Windows.Forms.Panel()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.CB_Transfer_Type = New System.Windows.Forms.ComboBox()
        Me.T_Transfer_Notes = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.CB_TO_SUPPPLIER = New System.Windows.Forms.ComboBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.T_Transfer_Gold = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.CB_FROM_SUPPLIER = New System.Windows.Forms.ComboBox()
        Me.B_Transfer = New System.Windows.Forms.Button()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.T_Total_Loss_Percentage = New System.Windows.Forms.TextBox()
        Me.L_Warehouse = New System.Windows.Forms.Label()
        Me.CB_Warehouse = New System.Windows.Forms.ComboBox()
        Me.DG_Temp = New System.Windows.Forms.DataGridView()
        Me.P_Employee_Actions.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.DG_Employee_Details, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DG_Employees, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.P_Action.SuspendLayout()
        Me.P_Transfer_Between_Suppliers.SuspendLayout()
        CType(Me.DG_Temp, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'P_Employee_Actions
        '
        Me.P_Employee_Actions.Controls.Add(Me.CB_Employee)
        Me.P_Employee_Actions.Controls.Add(Me.Label20)
        Me.P_Employee_Actions.Controls.Add(Me.T_CARAT)
        Me.P_Employee_Actions.Controls.Add(Me.Label12)
        Me.P_Employee_Actions.Controls.Add(Me.CB_PRINT)
        Me.P_Employee_Actions.Controls.Add(Me.Label11)
        Me.P_Employee_Actions.Controls.Add(Me.T_REF_NUMBER)
        Me.P_Employee_Actions.Controls.Add(Me.Label10)
        Me.P_Employee_Actions.Controls.Add(Me.T_NOTES)
        Me.P_Employee_Actions.Controls.Add(Me.Label6)
        Me.P_Employee_Actions.Controls.Add(Me.T_Qty)
        Me.P_Employee_Actions.Controls.Add(Me.CB_Description)
        Me.P_Employee_Actions.Controls.Add(Me.B_OUT)
        Me.P_Employee_Actions.Controls.Add(Me.B_IN)
        Me.P_Employee_Actions.Controls.Add(Me.CB_Stock_Type)
        Me.P_Employee_Actions.Controls.Add(Me.Label9)
        Me.P_Employee_Actions.Controls.Add(Me.Label8)
        Me.P_Employee_Actions.Controls.Add(Me.T_Weight)
        Me.P_Employee_Actions.Controls.Add(Me.Label7)
        Me.P_Employee_Actions.Controls.Add(Me.L_Employee_Name)
        Me.P_Employee_Actions.Location = New System.Drawing.Point(14, 409)
        Me.P_Employee_Actions.Name = "P_Employee_Actions"
        Me.P_Employee_Actions.Size = New System.Drawing.Size(663, 315)
        Me.P_Employee_Actions.TabIndex = 18703
        '
        'CB_Employee
        '
        Me.CB_Employee.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Employee.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB_Employee.ForeColor = System.Drawing.Color.Black
        Me.CB_Employee.FormattingEnabled = True
        Me.CB_Employee.Location = New System.Drawing.Point(14, 268)
        Me.CB_Employee.Margin = New System.Windows.Forms.Padding(6, 5, 6, 5)
        Me.CB_Employee.Name = "CB_Employee"
        Me.CB_Employee.Size = New System.Drawing.Size(210, 27)
        Me.CB_Employee.TabIndex = 77842
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Gotham Bold", 10.0!)
        Me.Label20.ForeColor = System.Drawing.Color.Black
        Me.Label20.Location = New System.Drawing.Point(10, 246)
        Me.Label20.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(103, 20)
        Me.Label20.TabIndex = 77841
        Me.Label20.Text = "EMPLOYEE"
        '
        'T_CARAT
        '
        Me.T_CARAT.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_CARAT.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_CARAT.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_CARAT.ForeColor = System.Drawing.Color.Black
        Me.T_CARAT.Location = New System.Drawing.Point(581, 65)
        Me.T_CARAT.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_CARAT.Name = "T_CARAT"
        Me.T_CARAT.Size = New System.Drawing.Size(73, 26)
        Me.T_CARAT.TabIndex = 3
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Gotham Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(578, 41)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(63, 18)
        Me.Label12.TabIndex = 18761
        Me.Label12.Text = "CARAT"
        '
        'CB_PRINT
        '
        Me.CB_PRINT.BackColor = System.Drawing.Color.Gray
        Me.CB_PRINT.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CB_PRINT.Checked = True
        Me.CB_PRINT.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CB_PRINT.Font = New System.Drawing.Font("Gotham Bold", 10.2!)
        Me.CB_PRINT.ForeColor = System.Drawing.Color.White
        Me.CB_PRINT.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.CB_PRINT.Location = New System.Drawing.Point(442, 124)
        Me.CB_PRINT.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CB_PRINT.Name = "CB_PRINT"
        Me.CB_PRINT.Size = New System.Drawing.Size(212, 47)
        Me.CB_PRINT.TabIndex = 7
        Me.CB_PRINT.Text = "PRINT"
        Me.CB_PRINT.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CB_PRINT.TextImageRelation = System.Windows.Forms.TextImageRelation.TextAboveImage
        Me.CB_PRINT.UseVisualStyleBackColor = True
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Gotham Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(244, 110)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(50, 18)
        Me.Label11.TabIndex = 18725
        Me.Label11.Text = "REF#"
        '
        'T_REF_NUMBER
        '
        Me.T_REF_NUMBER.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_REF_NUMBER.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_REF_NUMBER.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_REF_NUMBER.ForeColor = System.Drawing.Color.Black
        Me.T_REF_NUMBER.Location = New System.Drawing.Point(247, 134)
        Me.T_REF_NUMBER.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_REF_NUMBER.Name = "T_REF_NUMBER"
        Me.T_REF_NUMBER.Size = New System.Drawing.Size(171, 26)
        Me.T_REF_NUMBER.TabIndex = 6
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Gotham Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(10, 175)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(63, 18)
        Me.Label10.TabIndex = 18723
        Me.Label10.Text = "NOTES"
        '
        'T_NOTES
        '
        Me.T_NOTES.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_NOTES.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_NOTES.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_NOTES.ForeColor = System.Drawing.Color.Black
        Me.T_NOTES.Location = New System.Drawing.Point(13, 199)
        Me.T_NOTES.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_NOTES.Name = "T_NOTES"
        Me.T_NOTES.Size = New System.Drawing.Size(641, 26)
        Me.T_NOTES.TabIndex = 8
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Gotham Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(141, 112)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(42, 18)
        Me.Label6.TabIndex = 18721
        Me.Label6.Text = "QTY"
        '
        'T_Qty
        '
        Me.T_Qty.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Qty.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Qty.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Qty.ForeColor = System.Drawing.Color.Black
        Me.T_Qty.Location = New System.Drawing.Point(136, 134)
        Me.T_Qty.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Qty.Name = "T_Qty"
        Me.T_Qty.Size = New System.Drawing.Size(78, 26)
        Me.T_Qty.TabIndex = 5
        '
        'CB_Description
        '
        Me.CB_Description.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Description.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Description.ForeColor = System.Drawing.Color.Black
        Me.CB_Description.FormattingEnabled = True
        Me.CB_Description.Location = New System.Drawing.Point(13, 63)
        Me.CB_Description.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CB_Description.Name = "CB_Description"
        Me.CB_Description.Size = New System.Drawing.Size(405, 28)
        Me.CB_Description.TabIndex = 1
        Me.CB_Description.Tag = ""
        '
        'B_OUT
        '
        Me.B_OUT.BackColor = System.Drawing.Color.Gray
        Me.B_OUT.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_OUT.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_OUT.FlatAppearance.BorderSize = 0
        Me.B_OUT.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_OUT.Font = New System.Drawing.Font("Gotham Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_OUT.ForeColor = System.Drawing.Color.White
        Me.B_OUT.Location = New System.Drawing.Point(442, 246)
        Me.B_OUT.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.B_OUT.Name = "B_OUT"
        Me.B_OUT.Size = New System.Drawing.Size(212, 54)
        Me.B_OUT.TabIndex = 10
        Me.B_OUT.Text = "OUT"
        Me.B_OUT.UseVisualStyleBackColor = False
        '
        'B_IN
        '
        Me.B_IN.BackColor = System.Drawing.Color.Gray
        Me.B_IN.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_IN.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_IN.FlatAppearance.BorderSize = 0
        Me.B_IN.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_IN.Font = New System.Drawing.Font("Gotham Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_IN.ForeColor = System.Drawing.Color.White
        Me.B_IN.Location = New System.Drawing.Point(247, 246)
        Me.B_IN.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.B_IN.Name = "B_IN"
        Me.B_IN.Size = New System.Drawing.Size(171, 54)
        Me.B_IN.TabIndex = 9
        Me.B_IN.Text = "IN"
        Me.B_IN.UseVisualStyleBackColor = False
        '
        'CB_Stock_Type
        '
        Me.CB_Stock_Type.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Stock_Type.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Stock_Type.ForeColor = System.Drawing.Color.Black
        Me.CB_Stock_Type.FormattingEnabled = True
        Me.CB_Stock_Type.Items.AddRange(New Object() {"9K", "14K", "18K", "21K", "22K", "24K", "Silver", "Platinum", "Stones", "Money"})
        Me.CB_Stock_Type.Location = New System.Drawing.Point(13, 132)
        Me.CB_Stock_Type.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CB_Stock_Type.Name = "CB_Stock_Type"
        Me.CB_Stock_Type.Size = New System.Drawing.Size(98, 28)
        Me.CB_Stock_Type.TabIndex = 4
        Me.CB_Stock_Type.Tag = ""
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Gotham Bold", 9.0!)
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(16, 110)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(49, 18)
        Me.Label9.TabIndex = 18711
        Me.Label9.Text = "TYPE"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Gotham Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(439, 41)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(79, 18)
        Me.Label8.TabIndex = 18709
        Me.Label8.Text = "AMOUNT"
        '
        'T_Weight
        '
        Me.T_Weight.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Weight.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Weight.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Weight.ForeColor = System.Drawing.Color.Black
        Me.T_Weight.Location = New System.Drawing.Point(442, 65)
        Me.T_Weight.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Weight.Name = "T_Weight"
        Me.T_Weight.Size = New System.Drawing.Size(122, 26)
        Me.T_Weight.TabIndex = 2
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Gotham Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(10, 41)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(190, 18)
        Me.Label7.TabIndex = 18707
        Me.Label7.Text = "DESCRIPTION / STOCK"
        '
        'L_Employee_Name
        '
        Me.L_Employee_Name.AutoSize = True
        Me.L_Employee_Name.Font = New System.Drawing.Font("Gotham Bold", 12.0!)
        Me.L_Employee_Name.ForeColor = System.Drawing.Color.Red
        Me.L_Employee_Name.Location = New System.Drawing.Point(15, 2)
        Me.L_Employee_Name.Name = "L_Employee_Name"
        Me.L_Employee_Name.Size = New System.Drawing.Size(72, 24)
        Me.L_Employee_Name.TabIndex = 2045
        Me.L_Employee_Name.Text = "NAME"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.CB_Skip_In_Out)
        Me.GroupBox1.Controls.Add(Me.CB_Filter_Type)
        Me.GroupBox1.Controls.Add(Me.Label13)
        Me.GroupBox1.Controls.Add(Me.Button1)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.DTP_From)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.DTP_TO)
        Me.GroupBox1.Font = New System.Drawing.Font("Gotham Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.Black
        Me.GroupBox1.Location = New System.Drawing.Point(683, 8)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.GroupBox1.Size = New System.Drawing.Size(1008, 54)
        Me.GroupBox1.TabIndex = 18702
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "DATE RANGE"
        '
        'CB_Skip_In_Out
        '
        Me.CB_Skip_In_Out.BackColor = System.Drawing.Color.Gray
        Me.CB_Skip_In_Out.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CB_Skip_In_Out.Font = New System.Drawing.Font("Gotham Bold", 7.2!)
        Me.CB_Skip_In_Out.ForeColor = System.Drawing.Color.White
        Me.CB_Skip_In_Out.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.CB_Skip_In_Out.Location = New System.Drawing.Point(717, 16)
        Me.CB_Skip_In_Out.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CB_Skip_In_Out.Name = "CB_Skip_In_Out"
        Me.CB_Skip_In_Out.Size = New System.Drawing.Size(136, 31)
        Me.CB_Skip_In_Out.TabIndex = 18723
        Me.CB_Skip_In_Out.Text = "Skip IN = Out"
        Me.CB_Skip_In_Out.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CB_Skip_In_Out.TextImageRelation = System.Windows.Forms.TextImageRelation.TextAboveImage
        Me.CB_Skip_In_Out.UseVisualStyleBackColor = True
        '
        'CB_Filter_Type
        '
        Me.CB_Filter_Type.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Filter_Type.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Filter_Type.ForeColor = System.Drawing.Color.Black
        Me.CB_Filter_Type.FormattingEnabled = True
        Me.CB_Filter_Type.Items.AddRange(New Object() {"9K", "14K", "18K", "21K", "22K", "24K", "Silver", "Platinum", "Stones", "Money"})
        Me.CB_Filter_Type.Location = New System.Drawing.Point(599, 19)
        Me.CB_Filter_Type.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CB_Filter_Type.Name = "CB_Filter_Type"
        Me.CB_Filter_Type.Size = New System.Drawing.Size(98, 28)
        Me.CB_Filter_Type.TabIndex = 18721
        Me.CB_Filter_Type.Tag = ""
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Gotham Bold", 9.0!)
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Location = New System.Drawing.Point(480, 24)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(108, 18)
        Me.Label13.TabIndex = 18722
        Me.Label13.Text = "FILTER TYPE"
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.Gray
        Me.Button1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.Button1.FlatAppearance.BorderSize = 0
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Font = New System.Drawing.Font("Gotham Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.White
        Me.Button1.Location = New System.Drawing.Point(877, 14)
        Me.Button1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(123, 33)
        Me.Button1.TabIndex = 18720
        Me.Button1.Text = "LOAD"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Gotham Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(20, 24)
        Me.Label4.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(55, 18)
        Me.Label4.TabIndex = 251
        Me.Label4.Text = "FROM"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DTP_From
        '
        Me.DTP_From.CalendarForeColor = System.Drawing.Color.Navy
        Me.DTP_From.CalendarTitleForeColor = System.Drawing.Color.Navy
        Me.DTP_From.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTP_From.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTP_From.Location = New System.Drawing.Point(98, 21)
        Me.DTP_From.Margin = New System.Windows.Forms.Padding(5)
        Me.DTP_From.Name = "DTP_From"
        Me.DTP_From.Size = New System.Drawing.Size(143, 26)
        Me.DTP_From.TabIndex = 250
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Gotham Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(269, 25)
        Me.Label5.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(31, 18)
        Me.Label5.TabIndex = 253
        Me.Label5.Text = "TO"
        '
        'DTP_TO
        '
        Me.DTP_TO.CalendarForeColor = System.Drawing.Color.Navy
        Me.DTP_TO.CalendarTitleForeColor = System.Drawing.Color.Navy
        Me.DTP_TO.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTP_TO.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTP_TO.Location = New System.Drawing.Point(317, 19)
        Me.DTP_TO.Margin = New System.Windows.Forms.Padding(5)
        Me.DTP_TO.Name = "DTP_TO"
        Me.DTP_TO.Size = New System.Drawing.Size(143, 26)
        Me.DTP_TO.TabIndex = 252
        '
        'DG_Employee_Details
        '
        Me.DG_Employee_Details.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.ColumnHeader
        Me.DG_Employee_Details.BackgroundColor = System.Drawing.Color.White
        Me.DG_Employee_Details.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG_Employee_Details.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column2})
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DG_Employee_Details.DefaultCellStyle = DataGridViewCellStyle1
        Me.DG_Employee_Details.Location = New System.Drawing.Point(683, 74)
        Me.DG_Employee_Details.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.DG_Employee_Details.Name = "DG_Employee_Details"
        Me.DG_Employee_Details.RowHeadersVisible = False
        Me.DG_Employee_Details.RowHeadersWidth = 57
        Me.DG_Employee_Details.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DG_Employee_Details.Size = New System.Drawing.Size(1093, 650)
        Me.DG_Employee_Details.TabIndex = 18701
        '
        'Column2
        '
        Me.Column2.HeaderText = "ACTION"
        Me.Column2.MinimumWidth = 6
        Me.Column2.Name = "Column2"
        Me.Column2.Width = 65
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Font = New System.Drawing.Font("Gotham Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.ForeColor = System.Drawing.Color.Black
        Me.Label42.Location = New System.Drawing.Point(24, 9)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(141, 18)
        Me.Label42.TabIndex = 18700
        Me.Label42.Text = "FILTER BY NAME"
        '
        'T_Employee_Filter
        '
        Me.T_Employee_Filter.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Employee_Filter.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Employee_Filter.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Employee_Filter.ForeColor = System.Drawing.Color.Black
        Me.T_Employee_Filter.Location = New System.Drawing.Point(27, 30)
        Me.T_Employee_Filter.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Employee_Filter.Name = "T_Employee_Filter"
        Me.T_Employee_Filter.Size = New System.Drawing.Size(278, 26)
        Me.T_Employee_Filter.TabIndex = 18699
        '
        'DG_Employees
        '
        Me.DG_Employees.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.ColumnHeader
        Me.DG_Employees.BackgroundColor = System.Drawing.Color.White
        Me.DG_Employees.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG_Employees.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1})
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DG_Employees.DefaultCellStyle = DataGridViewCellStyle2
        Me.DG_Employees.Location = New System.Drawing.Point(12, 74)
        Me.DG_Employees.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.DG_Employees.Name = "DG_Employees"
        Me.DG_Employees.RowHeadersVisible = False
        Me.DG_Employees.RowHeadersWidth = 57
        Me.DG_Employees.RowTemplate.Height = 40
        Me.DG_Employees.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DG_Employees.Size = New System.Drawing.Size(663, 328)
        Me.DG_Employees.TabIndex = 18698
        '
        'Column1
        '
        Me.Column1.HeaderText = "Details"
        Me.Column1.MinimumWidth = 6
        Me.Column1.Name = "Column1"
        Me.Column1.Width = 57
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Gotham Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(1097, 737)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(88, 18)
        Me.Label2.TabIndex = 18710
        Me.Label2.Text = "Total DIFF"
        '
        'T_Total_Diff
        '
        Me.T_Total_Diff.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Total_Diff.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Total_Diff.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Total_Diff.ForeColor = System.Drawing.Color.Black
        Me.T_Total_Diff.Location = New System.Drawing.Point(1100, 759)
        Me.T_Total_Diff.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Total_Diff.Name = "T_Total_Diff"
        Me.T_Total_Diff.Size = New System.Drawing.Size(148, 26)
        Me.T_Total_Diff.TabIndex = 18709
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Gotham Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(906, 737)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(85, 18)
        Me.Label1.TabIndex = 18708
        Me.Label1.Text = "Total OUT"
        '
        'T_Total_Out
        '
        Me.T_Total_Out.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Total_Out.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Total_Out.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Total_Out.ForeColor = System.Drawing.Color.Black
        Me.T_Total_Out.Location = New System.Drawing.Point(904, 759)
        Me.T_Total_Out.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Total_Out.Name = "T_Total_Out"
        Me.T_Total_Out.Size = New System.Drawing.Size(148, 26)
        Me.T_Total_Out.TabIndex = 18707
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Gotham Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(711, 737)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(68, 18)
        Me.Label3.TabIndex = 18706
        Me.Label3.Text = "Total IN"
        '
        'T_Total_In
        '
        Me.T_Total_In.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Total_In.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Total_In.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Total_In.ForeColor = System.Drawing.Color.Black
        Me.T_Total_In.Location = New System.Drawing.Point(714, 759)
        Me.T_Total_In.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Total_In.Name = "T_Total_In"
        Me.T_Total_In.Size = New System.Drawing.Size(148, 26)
        Me.T_Total_In.TabIndex = 18705
        '
        'B_Close
        '
        Me.B_Close.BackColor = System.Drawing.Color.Gray
        Me.B_Close.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Close.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Close.FlatAppearance.BorderSize = 0
        Me.B_Close.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Close.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Close.ForeColor = System.Drawing.Color.White
        Me.B_Close.Location = New System.Drawing.Point(1797, 744)
        Me.B_Close.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.B_Close.Name = "B_Close"
        Me.B_Close.Size = New System.Drawing.Size(195, 54)
        Me.B_Close.TabIndex = 18704
        Me.B_Close.Text = "Close"
        Me.B_Close.UseVisualStyleBackColor = False
        '
        'BP_Refresh
        '
        Me.BP_Refresh.BackColor = System.Drawing.Color.Transparent
        Me.BP_Refresh.BackgroundImage = CType(resources.GetObject("BP_Refresh.BackgroundImage"), System.Drawing.Image)
        Me.BP_Refresh.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BP_Refresh.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.BP_Refresh.FlatAppearance.BorderSize = 0
        Me.BP_Refresh.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BP_Refresh.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BP_Refresh.ForeColor = System.Drawing.Color.Black
        Me.BP_Refresh.Location = New System.Drawing.Point(369, 17)
        Me.BP_Refresh.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.BP_Refresh.Name = "BP_Refresh"
        Me.BP_Refresh.Size = New System.Drawing.Size(63, 51)
        Me.BP_Refresh.TabIndex = 18778
        Me.BP_Refresh.UseVisualStyleBackColor = False
        '
        'B_FINISHED_GOODS
        '
        Me.B_FINISHED_GOODS.BackColor = System.Drawing.Color.Gray
        Me.B_FINISHED_GOODS.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_FINISHED_GOODS.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_FINISHED_GOODS.FlatAppearance.BorderSize = 0
        Me.B_FINISHED_GOODS.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_FINISHED_GOODS.Font = New System.Drawing.Font("Gotham Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_FINISHED_GOODS.ForeColor = System.Drawing.Color.White
        Me.B_FINISHED_GOODS.Location = New System.Drawing.Point(1716, 3)
        Me.B_FINISHED_GOODS.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.B_FINISHED_GOODS.Name = "B_FINISHED_GOODS"
        Me.B_FINISHED_GOODS.Size = New System.Drawing.Size(190, 59)
        Me.B_FINISHED_GOODS.TabIndex = 18721
        Me.B_FINISHED_GOODS.Text = "FINISHED GOODS RECEPTION"
        Me.B_FINISHED_GOODS.UseVisualStyleBackColor = False
        Me.B_FINISHED_GOODS.Visible = False
        '
        'Timer_Scale
        '
        '
        'P_Action
        '
        Me.P_Action.Controls.Add(Me.B_CANCEL)
        Me.P_Action.Controls.Add(Me.B_Update_Out)
        Me.P_Action.Controls.Add(Me.Label14)
        Me.P_Action.Controls.Add(Me.T_OUT_Updated)
        Me.P_Action.Controls.Add(Me.B_Reprint_Slip)
        Me.P_Action.Location = New System.Drawing.Point(1782, 74)
        Me.P_Action.Name = "P_Action"
        Me.P_Action.Size = New System.Drawing.Size(172, 400)
        Me.P_Action.TabIndex = 18779
        Me.P_Action.Visible = False
        '
        'B_CANCEL
        '
        Me.B_CANCEL.BackColor = System.Drawing.Color.Gray
        Me.B_CANCEL.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_CANCEL.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_CANCEL.FlatAppearance.BorderSize = 0
        Me.B_CANCEL.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_CANCEL.Font = New System.Drawing.Font("Gotham Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_CANCEL.ForeColor = System.Drawing.Color.White
        Me.B_CANCEL.Location = New System.Drawing.Point(9, 361)
        Me.B_CANCEL.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.B_CANCEL.Name = "B_CANCEL"
        Me.B_CANCEL.Size = New System.Drawing.Size(144, 33)
        Me.B_CANCEL.TabIndex = 18727
        Me.B_CANCEL.Text = "CANCEL"
        Me.B_CANCEL.UseVisualStyleBackColor = False
        '
        'B_Update_Out
        '
        Me.B_Update_Out.BackColor = System.Drawing.Color.Gray
        Me.B_Update_Out.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Update_Out.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Update_Out.FlatAppearance.BorderSize = 0
        Me.B_Update_Out.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Update_Out.Font = New System.Drawing.Font("Gotham Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Update_Out.ForeColor = System.Drawing.Color.White
        Me.B_Update_Out.Location = New System.Drawing.Point(9, 86)
        Me.B_Update_Out.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.B_Update_Out.Name = "B_Update_Out"
        Me.B_Update_Out.Size = New System.Drawing.Size(144, 33)
        Me.B_Update_Out.TabIndex = 18726
        Me.B_Update_Out.Text = "UPDATE OUT"
        Me.B_Update_Out.UseVisualStyleBackColor = False
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Gotham Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.Location = New System.Drawing.Point(6, 28)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(162, 18)
        Me.Label14.TabIndex = 18725
        Me.Label14.Text = "NEW OUT AMOUNT"
        '
        'T_OUT_Updated
        '
        Me.T_OUT_Updated.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_OUT_Updated.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_OUT_Updated.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_OUT_Updated.ForeColor = System.Drawing.Color.Black
        Me.T_OUT_Updated.Location = New System.Drawing.Point(15, 52)
        Me.T_OUT_Updated.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_OUT_Updated.Name = "T_OUT_Updated"
        Me.T_OUT_Updated.Size = New System.Drawing.Size(122, 26)
        Me.T_OUT_Updated.TabIndex = 18724
        '
        'B_Reprint_Slip
        '
        Me.B_Reprint_Slip.BackColor = System.Drawing.Color.Gray
        Me.B_Reprint_Slip.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Reprint_Slip.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Reprint_Slip.FlatAppearance.BorderSize = 0
        Me.B_Reprint_Slip.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Reprint_Slip.Font = New System.Drawing.Font("Gotham Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Reprint_Slip.ForeColor = System.Drawing.Color.White
        Me.B_Reprint_Slip.Location = New System.Drawing.Point(9, 221)
        Me.B_Reprint_Slip.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.B_Reprint_Slip.Name = "B_Reprint_Slip"
        Me.B_Reprint_Slip.Size = New System.Drawing.Size(144, 33)
        Me.B_Reprint_Slip.TabIndex = 18723
        Me.B_Reprint_Slip.Text = "REPRINT SLIP"
        Me.B_Reprint_Slip.UseVisualStyleBackColor = False
        '
        'P_Transfer_Between_Suppliers
        '
        Me.P_Transfer_Between_Suppliers.Controls.Add(Me.Label19)
        Me.P_Transfer_Between_Suppliers.Controls.Add(Me.CB_Transfer_Type)
        Me.P_Transfer_Between_Suppliers.Controls.Add(Me.T_Transfer_Notes)
        Me.P_Transfer_Between_Suppliers.Controls.Add(Me.Label17)
        Me.P_Transfer_Between_Suppliers.Controls.Add(Me.CB_TO_SUPPPLIER)
        Me.P_Transfer_Between_Suppliers.Controls.Add(Me.Label16)
        Me.P_Transfer_Between_Suppliers.Controls.Add(Me.T_Transfer_Gold)
        Me.P_Transfer_Between_Suppliers.Controls.Add(Me.Label15)
        Me.P_Transfer_Between_Suppliers.Controls.Add(Me.CB_FROM_SUPPLIER)
        Me.P_Transfer_Between_Suppliers.Controls.Add(Me.B_Transfer)
        Me.P_Transfer_Between_Suppliers.Controls.Add(Me.Label21)
        Me.P_Transfer_Between_Suppliers.Location = New System.Drawing.Point(14, 730)
        Me.P_Transfer_Between_Suppliers.Name = "P_Transfer_Between_Suppliers"
        Me.P_Transfer_Between_Suppliers.Size = New System.Drawing.Size(663, 217)
        Me.P_Transfer_Between_Suppliers.TabIndex = 18762
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Gotham Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.Black
        Me.Label19.Location = New System.Drawing.Point(10, 163)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(63, 18)
        Me.Label19.TabIndex = 18763
        Me.Label19.Text = "NOTES"
        '
        'CB_Transfer_Type
        '
        Me.CB_Transfer_Type.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Transfer_Type.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Transfer_Type.ForeColor = System.Drawing.Color.Black
        Me.CB_Transfer_Type.FormattingEnabled = True
        Me.CB_Transfer_Type.Items.AddRange(New Object() {"9K", "14K", "18K", "21K", "22K", "24K", "Silver", "Platinum", "Stones", "Money"})
        Me.CB_Transfer_Type.Location = New System.Drawing.Point(442, 42)
        Me.CB_Transfer_Type.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CB_Transfer_Type.Name = "CB_Transfer_Type"
        Me.CB_Transfer_Type.Size = New System.Drawing.Size(98, 28)
        Me.CB_Transfer_Type.TabIndex = 18762
        Me.CB_Transfer_Type.Tag = ""
        Me.CB_Transfer_Type.Text = "18K"
        '
        'T_Transfer_Notes
        '
        Me.T_Transfer_Notes.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Transfer_Notes.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Transfer_Notes.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Transfer_Notes.ForeColor = System.Drawing.Color.Black
        Me.T_Transfer_Notes.Location = New System.Drawing.Point(13, 187)
        Me.T_Transfer_Notes.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Transfer_Notes.Name = "T_Transfer_Notes"
        Me.T_Transfer_Notes.Size = New System.Drawing.Size(641, 26)
        Me.T_Transfer_Notes.TabIndex = 18762
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Gotham Bold", 9.0!)
        Me.Label17.ForeColor = System.Drawing.Color.Black
        Me.Label17.Location = New System.Drawing.Point(445, 20)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(49, 18)
        Me.Label17.TabIndex = 18763
        Me.Label17.Text = "TYPE"
        '
        'CB_TO_SUPPPLIER
        '
        Me.CB_TO_SUPPPLIER.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_TO_SUPPPLIER.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_TO_SUPPPLIER.ForeColor = System.Drawing.Color.Black
        Me.CB_TO_SUPPPLIER.FormattingEnabled = True
        Me.CB_TO_SUPPPLIER.Location = New System.Drawing.Point(13, 117)
        Me.CB_TO_SUPPPLIER.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CB_TO_SUPPPLIER.Name = "CB_TO_SUPPPLIER"
        Me.CB_TO_SUPPPLIER.Size = New System.Drawing.Size(405, 28)
        Me.CB_TO_SUPPPLIER.TabIndex = 18762
        Me.CB_TO_SUPPPLIER.Tag = ""
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Gotham Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Black
        Me.Label16.Location = New System.Drawing.Point(10, 95)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(214, 18)
        Me.Label16.TabIndex = 18763
        Me.Label16.Text = "TO SUPPLIER / EMPLOYEE"
        '
        'T_Transfer_Gold
        '
        Me.T_Transfer_Gold.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Transfer_Gold.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Transfer_Gold.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Transfer_Gold.ForeColor = System.Drawing.Color.Black
        Me.T_Transfer_Gold.Location = New System.Drawing.Point(558, 44)
        Me.T_Transfer_Gold.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Transfer_Gold.Name = "T_Transfer_Gold"
        Me.T_Transfer_Gold.Size = New System.Drawing.Size(96, 26)
        Me.T_Transfer_Gold.TabIndex = 3
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Gotham Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Location = New System.Drawing.Point(559, 24)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(54, 18)
        Me.Label15.TabIndex = 18761
        Me.Label15.Text = "GOLD"
        '
        'CB_FROM_SUPPLIER
        '
        Me.CB_FROM_SUPPLIER.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_FROM_SUPPLIER.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_FROM_SUPPLIER.ForeColor = System.Drawing.Color.Black
        Me.CB_FROM_SUPPLIER.FormattingEnabled = True
        Me.CB_FROM_SUPPLIER.Location = New System.Drawing.Point(13, 42)
        Me.CB_FROM_SUPPLIER.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CB_FROM_SUPPLIER.Name = "CB_FROM_SUPPLIER"
        Me.CB_FROM_SUPPLIER.Size = New System.Drawing.Size(405, 28)
        Me.CB_FROM_SUPPLIER.TabIndex = 1
        Me.CB_FROM_SUPPLIER.Tag = ""
        '
        'B_Transfer
        '
        Me.B_Transfer.BackColor = System.Drawing.Color.Gray
        Me.B_Transfer.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Transfer.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Transfer.FlatAppearance.BorderSize = 0
        Me.B_Transfer.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Transfer.Font = New System.Drawing.Font("Gotham Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Transfer.ForeColor = System.Drawing.Color.White
        Me.B_Transfer.Location = New System.Drawing.Point(442, 103)
        Me.B_Transfer.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.B_Transfer.Name = "B_Transfer"
        Me.B_Transfer.Size = New System.Drawing.Size(212, 54)
        Me.B_Transfer.TabIndex = 10
        Me.B_Transfer.Text = "TRANSFER"
        Me.B_Transfer.UseVisualStyleBackColor = False
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Gotham Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.Black
        Me.Label21.Location = New System.Drawing.Point(10, 20)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(238, 18)
        Me.Label21.TabIndex = 18707
        Me.Label21.Text = "FROM SUPPLIER / EMPLOYEE"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Gotham Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.Black
        Me.Label18.Location = New System.Drawing.Point(1306, 737)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(99, 18)
        Me.Label18.TabIndex = 18781
        Me.Label18.Text = "Total Loss%"
        '
        'T_Total_Loss_Percentage
        '
        Me.T_Total_Loss_Percentage.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Total_Loss_Percentage.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Total_Loss_Percentage.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Total_Loss_Percentage.ForeColor = System.Drawing.Color.Black
        Me.T_Total_Loss_Percentage.Location = New System.Drawing.Point(1309, 759)
        Me.T_Total_Loss_Percentage.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Total_Loss_Percentage.Name = "T_Total_Loss_Percentage"
        Me.T_Total_Loss_Percentage.Size = New System.Drawing.Size(148, 26)
        Me.T_Total_Loss_Percentage.TabIndex = 18780
        '
        'L_Warehouse
        '
        Me.L_Warehouse.AutoSize = True
        Me.L_Warehouse.Font = New System.Drawing.Font("Arial", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Warehouse.ForeColor = System.Drawing.Color.Black
        Me.L_Warehouse.Location = New System.Drawing.Point(467, 7)
        Me.L_Warehouse.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.L_Warehouse.Name = "L_Warehouse"
        Me.L_Warehouse.Size = New System.Drawing.Size(80, 16)
        Me.L_Warehouse.TabIndex = 18782
        Me.L_Warehouse.Text = "Warehouse"
        '
        'CB_Warehouse
        '
        Me.CB_Warehouse.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.CB_Warehouse.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Warehouse.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Warehouse.ForeColor = System.Drawing.Color.Black
        Me.CB_Warehouse.FormattingEnabled = True
        Me.CB_Warehouse.Location = New System.Drawing.Point(467, 30)
        Me.CB_Warehouse.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_Warehouse.Name = "CB_Warehouse"
        Me.CB_Warehouse.Size = New System.Drawing.Size(201, 28)
        Me.CB_Warehouse.TabIndex = 18783
        '
        'DG_Temp
        '
        Me.DG_Temp.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG_Temp.Location = New System.Drawing.Point(671, 13)
        Me.DG_Temp.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.DG_Temp.Name = "DG_Temp"
        Me.DG_Temp.RowHeadersWidth = 51
        Me.DG_Temp.Size = New System.Drawing.Size(10, 55)
        Me.DG_Temp.TabIndex = 18784
        Me.DG_Temp.Visible = False
        '
        'Frm_Operations_Production_Module2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1924, 1055)
        Me.Controls.Add(Me.DG_Temp)
        Me.Controls.Add(Me.L_Warehouse)
        Me.Controls.Add(Me.CB_Warehouse)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.T_Total_Loss_Percentage)
        Me.Controls.Add(Me.P_Transfer_Between_Suppliers)
        Me.Controls.Add(Me.P_Action)
        Me.Controls.Add(Me.B_FINISHED_GOODS)
        Me.Controls.Add(Me.BP_Refresh)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.T_Total_Diff)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.T_Total_Out)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.T_Total_In)
        Me.Controls.Add(Me.B_Close)
        Me.Controls.Add(Me.P_Employee_Actions)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.DG_Employee_Details)
        Me.Controls.Add(Me.Label42)
        Me.Controls.Add(Me.T_Employee_Filter)
        Me.Controls.Add(Me.DG_Employees)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Frm_Operations_Production_Module2"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Production Module"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.P_Employee_Actions.ResumeLayout(False)
        Me.P_Employee_Actions.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.DG_Employee_Details, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DG_Employees, System.ComponentModel.ISupportInitialize).EndInit()
        Me.P_Action.ResumeLayout(False)
        Me.P_Action.PerformLayout()
        Me.P_Transfer_Between_Suppliers.ResumeLayout(False)
        Me.P_Transfer_Between_Suppliers.PerformLayout()
        CType(Me.DG_Temp, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents P_Employee_Actions As Panel
    Friend WithEvents CB_Description As ComboBox
    Friend WithEvents B_OUT As Button
    Friend WithEvents B_IN As Button
    Friend WithEvents CB_Stock_Type As ComboBox
    Friend WithEvents Label9 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents T_Weight As TextBox
    Friend WithEvents Label7 As Label
    Friend WithEvents L_Employee_Name As Label
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents Label4 As Label
    Friend WithEvents DTP_From As DateTimePicker
    Friend WithEvents Label5 As Label
    Friend WithEvents DTP_TO As DateTimePicker
    Friend WithEvents DG_Employee_Details As DataGridView
    Friend WithEvents Label42 As Label
    Friend WithEvents T_Employee_Filter As TextBox
    Friend WithEvents DG_Employees As DataGridView
    Friend WithEvents Column1 As DataGridViewButtonColumn
    Friend WithEvents Label2 As Label
    Friend WithEvents T_Total_Diff As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents T_Total_Out As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents T_Total_In As TextBox
    Friend WithEvents B_Close As Button
    Friend WithEvents Button1 As Button
    Friend WithEvents Label6 As Label
    Friend WithEvents T_Qty As TextBox
    Friend WithEvents Label11 As Label
    Friend WithEvents T_REF_NUMBER As TextBox
    Friend WithEvents Label10 As Label
    Friend WithEvents T_NOTES As TextBox
    Friend WithEvents CB_PRINT As CheckBox
    Friend WithEvents T_CARAT As TextBox
    Friend WithEvents Label12 As Label
    Friend WithEvents BP_Refresh As Button
    Friend WithEvents B_FINISHED_GOODS As Button
    Friend WithEvents CB_Filter_Type As ComboBox
    Friend WithEvents Label13 As Label
    Friend WithEvents Timer_Scale As Timer
    Friend WithEvents Column2 As DataGridViewButtonColumn
    Friend WithEvents P_Action As Panel
    Friend WithEvents B_Reprint_Slip As Button
    Friend WithEvents B_Update_Out As Button
    Friend WithEvents Label14 As Label
    Friend WithEvents T_OUT_Updated As TextBox
    Friend WithEvents B_CANCEL As Button
    Friend WithEvents P_Transfer_Between_Suppliers As Panel
    Friend WithEvents CB_TO_SUPPPLIER As ComboBox
    Friend WithEvents Label16 As Label
    Friend WithEvents T_Transfer_Gold As TextBox
    Friend WithEvents Label15 As Label
    Friend WithEvents CB_FROM_SUPPLIER As ComboBox
    Friend WithEvents B_Transfer As Button
    Friend WithEvents Label21 As Label
    Friend WithEvents CB_Transfer_Type As ComboBox
    Friend WithEvents Label17 As Label
    Friend WithEvents Label18 As Label
    Friend WithEvents T_Total_Loss_Percentage As TextBox
    Friend WithEvents Label19 As Label
    Friend WithEvents T_Transfer_Notes As TextBox
    Friend WithEvents CB_Skip_In_Out As CheckBox
    Friend WithEvents CB_Employee As ComboBox
    Friend WithEvents Label20 As Label
    Friend WithEvents L_Warehouse As Label
    Friend WithEvents CB_Warehouse As ComboBox
    Friend WithEvents DG_Temp As DataGridView
End Class
