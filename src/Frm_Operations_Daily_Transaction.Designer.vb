<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Operations_Daily_Transaction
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Operations_Daily_Transaction))
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TP1 = New System.Windows.Forms.TabPage()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.DTP_DT_Operation_Day = New System.Windows.Forms.DateTimePicker()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.CB_DT_Stock_Type = New System.Windows.Forms.ComboBox()
        Me.T_DT_Paid_Amount = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.DG_Details = New System.Windows.Forms.DataGridView()
        Me.DataGridViewButtonColumn1 = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.T_DT_Price = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.T_DT_Weight = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.T_DT_Description = New System.Windows.Forms.TextBox()
        Me.B_Update_Description = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.RB_Expenses = New System.Windows.Forms.RadioButton()
        Me.RB_Payment = New System.Windows.Forms.RadioButton()
        Me.RB_Buy_Gold = New System.Windows.Forms.RadioButton()
        Me.RB_Special_Orders = New System.Windows.Forms.RadioButton()
        Me.RB_Repairs = New System.Windows.Forms.RadioButton()
        Me.RB_Sales = New System.Windows.Forms.RadioButton()
        Me.BP_Load_Client = New System.Windows.Forms.Button()
        Me.T_Client_Name = New System.Windows.Forms.TextBox()
        Me.TP2 = New System.Windows.Forms.TabPage()
        Me.T_DS_Total_Expenses = New System.Windows.Forms.TextBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.DTP_DS_Operation_Day = New System.Windows.Forms.DateTimePicker()
        Me.B_DS_Save = New System.Windows.Forms.Button()
        Me.T_DS_Stock_Value_Last_Modified = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.T_DS_Buy_Gold_Money_Out = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.T_DS_Buy_Gold_995 = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.T_DS_Buy_Gold_18K = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.T_DS_Equivalent_Sold_995 = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.T_DS_Total_Credit = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.T_DS_Stock_Value = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.T_DS_Total_Cash = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.T_DS_Total_Sales = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.T_DS_Sold_Weight = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TP3 = New System.Windows.Forms.TabPage()
        Me.T_R_Total_Expenses = New System.Windows.Forms.TextBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.T_R_Number_Of_Days = New System.Windows.Forms.TextBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.T_R_Stock_Value_Last_Modified = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.T_R_Buy_Gold_Out_Money = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.T_R_Buy995 = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.T_R_Buy18K = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.T_R_Sold995 = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.T_R_Total_Sales_Credit = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.T_R_Stock_Value = New System.Windows.Forms.TextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.T_R_Total_Cash = New System.Windows.Forms.TextBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.T_R_Total_Sales = New System.Windows.Forms.TextBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.T_R_Sold_18k = New System.Windows.Forms.TextBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.DTP_From = New System.Windows.Forms.DateTimePicker()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.DTP_TO = New System.Windows.Forms.DateTimePicker()
        Me.TabControl1.SuspendLayout()
        Me.TP1.SuspendLayout()
        CType(Me.DG_Details, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.TP2.SuspendLayout()
        Me.TP3.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TP1)
        Me.TabControl1.Controls.Add(Me.TP2)
        Me.TabControl1.Controls.Add(Me.TP3)
        Me.TabControl1.Location = New System.Drawing.Point(13, 12)
        Me.TabControl1.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(2063, 996)
        Me.TabControl1.TabIndex = 0
        '
        'TP1
        '
        Me.TP1.Controls.Add(Me.Button5)
        Me.TP1.Controls.Add(Me.DTP_DT_Operation_Day)
        Me.TP1.Controls.Add(Me.Label31)
        Me.TP1.Controls.Add(Me.Button2)
        Me.TP1.Controls.Add(Me.Label30)
        Me.TP1.Controls.Add(Me.Label29)
        Me.TP1.Controls.Add(Me.Label9)
        Me.TP1.Controls.Add(Me.CB_DT_Stock_Type)
        Me.TP1.Controls.Add(Me.T_DT_Paid_Amount)
        Me.TP1.Controls.Add(Me.Label3)
        Me.TP1.Controls.Add(Me.DG_Details)
        Me.TP1.Controls.Add(Me.T_DT_Price)
        Me.TP1.Controls.Add(Me.Label2)
        Me.TP1.Controls.Add(Me.T_DT_Weight)
        Me.TP1.Controls.Add(Me.Label1)
        Me.TP1.Controls.Add(Me.T_DT_Description)
        Me.TP1.Controls.Add(Me.B_Update_Description)
        Me.TP1.Controls.Add(Me.Label4)
        Me.TP1.Controls.Add(Me.Panel1)
        Me.TP1.Controls.Add(Me.BP_Load_Client)
        Me.TP1.Controls.Add(Me.T_Client_Name)
        Me.TP1.Location = New System.Drawing.Point(4, 25)
        Me.TP1.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.TP1.Name = "TP1"
        Me.TP1.Padding = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.TP1.Size = New System.Drawing.Size(2055, 967)
        Me.TP1.TabIndex = 0
        Me.TP1.Text = "Transactions"
        Me.TP1.UseVisualStyleBackColor = True
        '
        'Button5
        '
        Me.Button5.BackColor = System.Drawing.Color.Gray
        Me.Button5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button5.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.Button5.FlatAppearance.BorderSize = 0
        Me.Button5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button5.ForeColor = System.Drawing.Color.White
        Me.Button5.Location = New System.Drawing.Point(1583, 41)
        Me.Button5.Margin = New System.Windows.Forms.Padding(4)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(183, 39)
        Me.Button5.TabIndex = 18690
        Me.Button5.Text = "Load Details"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'DTP_DT_Operation_Day
        '
        Me.DTP_DT_Operation_Day.CalendarForeColor = System.Drawing.Color.Navy
        Me.DTP_DT_Operation_Day.CalendarTitleForeColor = System.Drawing.Color.Navy
        Me.DTP_DT_Operation_Day.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTP_DT_Operation_Day.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTP_DT_Operation_Day.Location = New System.Drawing.Point(1583, 6)
        Me.DTP_DT_Operation_Day.Margin = New System.Windows.Forms.Padding(5)
        Me.DTP_DT_Operation_Day.Name = "DTP_DT_Operation_Day"
        Me.DTP_DT_Operation_Day.Size = New System.Drawing.Size(181, 26)
        Me.DTP_DT_Operation_Day.TabIndex = 18689
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.ForeColor = System.Drawing.Color.Black
        Me.Label31.Location = New System.Drawing.Point(1389, 6)
        Me.Label31.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(151, 25)
        Me.Label31.TabIndex = 18688
        Me.Label31.Text = "Operation Day"
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.Gray
        Me.Button2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button2.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.Button2.FlatAppearance.BorderSize = 0
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.ForeColor = System.Drawing.Color.White
        Me.Button2.Location = New System.Drawing.Point(393, 6)
        Me.Button2.Margin = New System.Windows.Forms.Padding(4)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(272, 36)
        Me.Button2.TabIndex = 18664
        Me.Button2.Text = "Clear Client"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.ForeColor = System.Drawing.Color.Black
        Me.Label30.Location = New System.Drawing.Point(1292, 98)
        Me.Label30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(112, 25)
        Me.Label30.TabIndex = 18663
        Me.Label30.Text = "المبلغ المدفوع"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.Color.Black
        Me.Label29.Location = New System.Drawing.Point(1115, 100)
        Me.Label29.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(54, 25)
        Me.Label29.TabIndex = 18662
        Me.Label29.Text = "السعر"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(868, 32)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(122, 25)
        Me.Label9.TabIndex = 18661
        Me.Label9.Text = "Stock Type"
        '
        'CB_DT_Stock_Type
        '
        Me.CB_DT_Stock_Type.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold)
        Me.CB_DT_Stock_Type.ForeColor = System.Drawing.Color.Black
        Me.CB_DT_Stock_Type.FormattingEnabled = True
        Me.CB_DT_Stock_Type.Items.AddRange(New Object() {"18K", "14K", "21K", "22K", "24K"})
        Me.CB_DT_Stock_Type.Location = New System.Drawing.Point(875, 62)
        Me.CB_DT_Stock_Type.Margin = New System.Windows.Forms.Padding(5)
        Me.CB_DT_Stock_Type.Name = "CB_DT_Stock_Type"
        Me.CB_DT_Stock_Type.Size = New System.Drawing.Size(141, 33)
        Me.CB_DT_Stock_Type.TabIndex = 18660
        '
        'T_DT_Paid_Amount
        '
        Me.T_DT_Paid_Amount.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_DT_Paid_Amount.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_DT_Paid_Amount.ForeColor = System.Drawing.Color.Black
        Me.T_DT_Paid_Amount.Location = New System.Drawing.Point(1288, 129)
        Me.T_DT_Paid_Amount.Margin = New System.Windows.Forms.Padding(4)
        Me.T_DT_Paid_Amount.Name = "T_DT_Paid_Amount"
        Me.T_DT_Paid_Amount.Size = New System.Drawing.Size(132, 30)
        Me.T_DT_Paid_Amount.TabIndex = 4
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(1272, 73)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(147, 25)
        Me.Label3.TabIndex = 18659
        Me.Label3.Text = "$Paid Amount"
        '
        'DG_Details
        '
        Me.DG_Details.BackgroundColor = System.Drawing.Color.White
        Me.DG_Details.ColumnHeadersHeight = 29
        Me.DG_Details.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewButtonColumn1})
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.Yellow
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DG_Details.DefaultCellStyle = DataGridViewCellStyle1
        Me.DG_Details.Location = New System.Drawing.Point(4, 238)
        Me.DG_Details.Margin = New System.Windows.Forms.Padding(4)
        Me.DG_Details.Name = "DG_Details"
        Me.DG_Details.RowHeadersVisible = False
        Me.DG_Details.RowHeadersWidth = 51
        Me.DG_Details.RowTemplate.Height = 40
        Me.DG_Details.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DG_Details.Size = New System.Drawing.Size(1980, 514)
        Me.DG_Details.TabIndex = 18657
        '
        'DataGridViewButtonColumn1
        '
        Me.DataGridViewButtonColumn1.HeaderText = "Delete Item"
        Me.DataGridViewButtonColumn1.MinimumWidth = 6
        Me.DataGridViewButtonColumn1.Name = "DataGridViewButtonColumn1"
        Me.DataGridViewButtonColumn1.Text = "Delete Item"
        Me.DataGridViewButtonColumn1.UseColumnTextForButtonValue = True
        Me.DataGridViewButtonColumn1.Width = 66
        '
        'T_DT_Price
        '
        Me.T_DT_Price.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_DT_Price.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_DT_Price.ForeColor = System.Drawing.Color.Black
        Me.T_DT_Price.Location = New System.Drawing.Point(1083, 129)
        Me.T_DT_Price.Margin = New System.Windows.Forms.Padding(4)
        Me.T_DT_Price.Name = "T_DT_Price"
        Me.T_DT_Price.Size = New System.Drawing.Size(132, 30)
        Me.T_DT_Price.TabIndex = 3
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(1104, 78)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(73, 25)
        Me.Label2.TabIndex = 18656
        Me.Label2.Text = "$Price"
        '
        'T_DT_Weight
        '
        Me.T_DT_Weight.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_DT_Weight.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_DT_Weight.ForeColor = System.Drawing.Color.Black
        Me.T_DT_Weight.Location = New System.Drawing.Point(855, 129)
        Me.T_DT_Weight.Margin = New System.Windows.Forms.Padding(4)
        Me.T_DT_Weight.Name = "T_DT_Weight"
        Me.T_DT_Weight.Size = New System.Drawing.Size(185, 30)
        Me.T_DT_Weight.TabIndex = 2
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(877, 103)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(114, 25)
        Me.Label1.TabIndex = 18654
        Me.Label1.Text = "Weight (g)"
        '
        'T_DT_Description
        '
        Me.T_DT_Description.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_DT_Description.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_DT_Description.ForeColor = System.Drawing.Color.Black
        Me.T_DT_Description.Location = New System.Drawing.Point(348, 129)
        Me.T_DT_Description.Margin = New System.Windows.Forms.Padding(4)
        Me.T_DT_Description.Name = "T_DT_Description"
        Me.T_DT_Description.Size = New System.Drawing.Size(472, 30)
        Me.T_DT_Description.TabIndex = 1
        '
        'B_Update_Description
        '
        Me.B_Update_Description.BackColor = System.Drawing.Color.Gray
        Me.B_Update_Description.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Update_Description.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.B_Update_Description.FlatAppearance.BorderSize = 0
        Me.B_Update_Description.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Update_Description.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Update_Description.ForeColor = System.Drawing.Color.White
        Me.B_Update_Description.Location = New System.Drawing.Point(1455, 103)
        Me.B_Update_Description.Margin = New System.Windows.Forms.Padding(4)
        Me.B_Update_Description.Name = "B_Update_Description"
        Me.B_Update_Description.Size = New System.Drawing.Size(139, 70)
        Me.B_Update_Description.TabIndex = 5
        Me.B_Update_Description.Text = "Add"
        Me.B_Update_Description.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(361, 100)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(180, 25)
        Me.Label4.TabIndex = 18651
        Me.Label4.Text = "Description الوصف"
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.RB_Expenses)
        Me.Panel1.Controls.Add(Me.RB_Payment)
        Me.Panel1.Controls.Add(Me.RB_Buy_Gold)
        Me.Panel1.Controls.Add(Me.RB_Special_Orders)
        Me.Panel1.Controls.Add(Me.RB_Repairs)
        Me.Panel1.Controls.Add(Me.RB_Sales)
        Me.Panel1.Location = New System.Drawing.Point(7, 6)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(333, 224)
        Me.Panel1.TabIndex = 18633
        '
        'RB_Expenses
        '
        Me.RB_Expenses.AutoSize = True
        Me.RB_Expenses.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RB_Expenses.Location = New System.Drawing.Point(4, 193)
        Me.RB_Expenses.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.RB_Expenses.Name = "RB_Expenses"
        Me.RB_Expenses.Size = New System.Drawing.Size(233, 28)
        Me.RB_Expenses.TabIndex = 5
        Me.RB_Expenses.Text = "Expenses المصاريف  "
        Me.RB_Expenses.UseVisualStyleBackColor = True
        '
        'RB_Payment
        '
        Me.RB_Payment.AutoSize = True
        Me.RB_Payment.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RB_Payment.Location = New System.Drawing.Point(4, 155)
        Me.RB_Payment.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.RB_Payment.Name = "RB_Payment"
        Me.RB_Payment.Size = New System.Drawing.Size(258, 28)
        Me.RB_Payment.TabIndex = 4
        Me.RB_Payment.Text = "Client Cash تسديد مبلغ"
        Me.RB_Payment.UseVisualStyleBackColor = True
        '
        'RB_Buy_Gold
        '
        Me.RB_Buy_Gold.AutoSize = True
        Me.RB_Buy_Gold.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RB_Buy_Gold.Location = New System.Drawing.Point(4, 117)
        Me.RB_Buy_Gold.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.RB_Buy_Gold.Name = "RB_Buy_Gold"
        Me.RB_Buy_Gold.Size = New System.Drawing.Size(224, 28)
        Me.RB_Buy_Gold.TabIndex = 3
        Me.RB_Buy_Gold.Text = "Buy Gold شراء كسر"
        Me.RB_Buy_Gold.UseVisualStyleBackColor = True
        '
        'RB_Special_Orders
        '
        Me.RB_Special_Orders.AutoSize = True
        Me.RB_Special_Orders.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RB_Special_Orders.Location = New System.Drawing.Point(4, 79)
        Me.RB_Special_Orders.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.RB_Special_Orders.Name = "RB_Special_Orders"
        Me.RB_Special_Orders.Size = New System.Drawing.Size(285, 28)
        Me.RB_Special_Orders.TabIndex = 2
        Me.RB_Special_Orders.Text = "Special Orders طلب خاص"
        Me.RB_Special_Orders.UseVisualStyleBackColor = True
        '
        'RB_Repairs
        '
        Me.RB_Repairs.AutoSize = True
        Me.RB_Repairs.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RB_Repairs.Location = New System.Drawing.Point(4, 41)
        Me.RB_Repairs.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.RB_Repairs.Name = "RB_Repairs"
        Me.RB_Repairs.Size = New System.Drawing.Size(179, 28)
        Me.RB_Repairs.TabIndex = 1
        Me.RB_Repairs.Text = "Repairs تصاليح"
        Me.RB_Repairs.UseVisualStyleBackColor = True
        '
        'RB_Sales
        '
        Me.RB_Sales.AutoSize = True
        Me.RB_Sales.Checked = True
        Me.RB_Sales.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RB_Sales.Location = New System.Drawing.Point(4, 2)
        Me.RB_Sales.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.RB_Sales.Name = "RB_Sales"
        Me.RB_Sales.Size = New System.Drawing.Size(132, 28)
        Me.RB_Sales.TabIndex = 0
        Me.RB_Sales.TabStop = True
        Me.RB_Sales.Text = "Sales مبيع"
        Me.RB_Sales.UseVisualStyleBackColor = True
        '
        'BP_Load_Client
        '
        Me.BP_Load_Client.BackgroundImage = CType(resources.GetObject("BP_Load_Client.BackgroundImage"), System.Drawing.Image)
        Me.BP_Load_Client.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BP_Load_Client.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BP_Load_Client.FlatAppearance.BorderSize = 0
        Me.BP_Load_Client.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BP_Load_Client.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BP_Load_Client.ForeColor = System.Drawing.Color.Black
        Me.BP_Load_Client.Location = New System.Drawing.Point(724, 41)
        Me.BP_Load_Client.Margin = New System.Windows.Forms.Padding(4)
        Me.BP_Load_Client.Name = "BP_Load_Client"
        Me.BP_Load_Client.Size = New System.Drawing.Size(55, 44)
        Me.BP_Load_Client.TabIndex = 18632
        Me.BP_Load_Client.UseVisualStyleBackColor = True
        '
        'T_Client_Name
        '
        Me.T_Client_Name.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.T_Client_Name.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Client_Name.ForeColor = System.Drawing.Color.White
        Me.T_Client_Name.Location = New System.Drawing.Point(348, 50)
        Me.T_Client_Name.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Client_Name.Name = "T_Client_Name"
        Me.T_Client_Name.ReadOnly = True
        Me.T_Client_Name.Size = New System.Drawing.Size(352, 26)
        Me.T_Client_Name.TabIndex = 18631
        Me.T_Client_Name.Text = "Select Client"
        Me.T_Client_Name.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TP2
        '
        Me.TP2.Controls.Add(Me.T_DS_Total_Expenses)
        Me.TP2.Controls.Add(Me.Label33)
        Me.TP2.Controls.Add(Me.Button3)
        Me.TP2.Controls.Add(Me.DTP_DS_Operation_Day)
        Me.TP2.Controls.Add(Me.B_DS_Save)
        Me.TP2.Controls.Add(Me.T_DS_Stock_Value_Last_Modified)
        Me.TP2.Controls.Add(Me.Label8)
        Me.TP2.Controls.Add(Me.Label16)
        Me.TP2.Controls.Add(Me.T_DS_Buy_Gold_Money_Out)
        Me.TP2.Controls.Add(Me.Label13)
        Me.TP2.Controls.Add(Me.T_DS_Buy_Gold_995)
        Me.TP2.Controls.Add(Me.Label14)
        Me.TP2.Controls.Add(Me.T_DS_Buy_Gold_18K)
        Me.TP2.Controls.Add(Me.Label15)
        Me.TP2.Controls.Add(Me.T_DS_Equivalent_Sold_995)
        Me.TP2.Controls.Add(Me.Label12)
        Me.TP2.Controls.Add(Me.T_DS_Total_Credit)
        Me.TP2.Controls.Add(Me.Label11)
        Me.TP2.Controls.Add(Me.T_DS_Stock_Value)
        Me.TP2.Controls.Add(Me.Label10)
        Me.TP2.Controls.Add(Me.T_DS_Total_Cash)
        Me.TP2.Controls.Add(Me.Label5)
        Me.TP2.Controls.Add(Me.T_DS_Total_Sales)
        Me.TP2.Controls.Add(Me.Label6)
        Me.TP2.Controls.Add(Me.T_DS_Sold_Weight)
        Me.TP2.Controls.Add(Me.Label7)
        Me.TP2.Location = New System.Drawing.Point(4, 25)
        Me.TP2.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.TP2.Name = "TP2"
        Me.TP2.Padding = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.TP2.Size = New System.Drawing.Size(2055, 967)
        Me.TP2.TabIndex = 1
        Me.TP2.Text = "Daily Summary"
        Me.TP2.UseVisualStyleBackColor = True
        '
        'T_DS_Total_Expenses
        '
        Me.T_DS_Total_Expenses.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_DS_Total_Expenses.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_DS_Total_Expenses.ForeColor = System.Drawing.Color.Black
        Me.T_DS_Total_Expenses.Location = New System.Drawing.Point(627, 170)
        Me.T_DS_Total_Expenses.Margin = New System.Windows.Forms.Padding(4)
        Me.T_DS_Total_Expenses.Name = "T_DS_Total_Expenses"
        Me.T_DS_Total_Expenses.Size = New System.Drawing.Size(195, 30)
        Me.T_DS_Total_Expenses.TabIndex = 18689
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.ForeColor = System.Drawing.Color.Black
        Me.Label33.Location = New System.Drawing.Point(620, 142)
        Me.Label33.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(180, 25)
        Me.Label33.TabIndex = 18690
        Me.Label33.Text = "$ Total Expenses"
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.Color.Gray
        Me.Button3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button3.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.Button3.FlatAppearance.BorderSize = 0
        Me.Button3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.ForeColor = System.Drawing.Color.White
        Me.Button3.Location = New System.Drawing.Point(585, 21)
        Me.Button3.Margin = New System.Windows.Forms.Padding(4)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(255, 70)
        Me.Button3.TabIndex = 18688
        Me.Button3.Text = "Load From Daily Transactions"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'DTP_DS_Operation_Day
        '
        Me.DTP_DS_Operation_Day.CalendarForeColor = System.Drawing.Color.Navy
        Me.DTP_DS_Operation_Day.CalendarTitleForeColor = System.Drawing.Color.Navy
        Me.DTP_DS_Operation_Day.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTP_DS_Operation_Day.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTP_DS_Operation_Day.Location = New System.Drawing.Point(248, 42)
        Me.DTP_DS_Operation_Day.Margin = New System.Windows.Forms.Padding(5)
        Me.DTP_DS_Operation_Day.Name = "DTP_DS_Operation_Day"
        Me.DTP_DS_Operation_Day.Size = New System.Drawing.Size(181, 26)
        Me.DTP_DS_Operation_Day.TabIndex = 18687
        '
        'B_DS_Save
        '
        Me.B_DS_Save.BackColor = System.Drawing.Color.Gray
        Me.B_DS_Save.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_DS_Save.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.B_DS_Save.FlatAppearance.BorderSize = 0
        Me.B_DS_Save.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_DS_Save.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_DS_Save.ForeColor = System.Drawing.Color.White
        Me.B_DS_Save.Location = New System.Drawing.Point(928, 593)
        Me.B_DS_Save.Margin = New System.Windows.Forms.Padding(4)
        Me.B_DS_Save.Name = "B_DS_Save"
        Me.B_DS_Save.Size = New System.Drawing.Size(255, 70)
        Me.B_DS_Save.TabIndex = 18686
        Me.B_DS_Save.Text = "Save && Print"
        Me.B_DS_Save.UseVisualStyleBackColor = True
        '
        'T_DS_Stock_Value_Last_Modified
        '
        Me.T_DS_Stock_Value_Last_Modified.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_DS_Stock_Value_Last_Modified.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_DS_Stock_Value_Last_Modified.ForeColor = System.Drawing.Color.Black
        Me.T_DS_Stock_Value_Last_Modified.Location = New System.Drawing.Point(436, 622)
        Me.T_DS_Stock_Value_Last_Modified.Margin = New System.Windows.Forms.Padding(4)
        Me.T_DS_Stock_Value_Last_Modified.Name = "T_DS_Stock_Value_Last_Modified"
        Me.T_DS_Stock_Value_Last_Modified.Size = New System.Drawing.Size(309, 30)
        Me.T_DS_Stock_Value_Last_Modified.TabIndex = 18684
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(500, 593)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(134, 25)
        Me.Label8.TabIndex = 18685
        Me.Label8.Text = "last Modified"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Black
        Me.Label16.Location = New System.Drawing.Point(55, 42)
        Me.Label16.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(151, 25)
        Me.Label16.TabIndex = 18683
        Me.Label16.Text = "Operation Day"
        '
        'T_DS_Buy_Gold_Money_Out
        '
        Me.T_DS_Buy_Gold_Money_Out.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_DS_Buy_Gold_Money_Out.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_DS_Buy_Gold_Money_Out.ForeColor = System.Drawing.Color.Black
        Me.T_DS_Buy_Gold_Money_Out.Location = New System.Drawing.Point(627, 463)
        Me.T_DS_Buy_Gold_Money_Out.Margin = New System.Windows.Forms.Padding(4)
        Me.T_DS_Buy_Gold_Money_Out.Name = "T_DS_Buy_Gold_Money_Out"
        Me.T_DS_Buy_Gold_Money_Out.Size = New System.Drawing.Size(195, 30)
        Me.T_DS_Buy_Gold_Money_Out.TabIndex = 18680
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Location = New System.Drawing.Point(625, 434)
        Me.Label13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(199, 25)
        Me.Label13.TabIndex = 18681
        Me.Label13.Text = "$ Out Kaser Money"
        '
        'T_DS_Buy_Gold_995
        '
        Me.T_DS_Buy_Gold_995.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_DS_Buy_Gold_995.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_DS_Buy_Gold_995.ForeColor = System.Drawing.Color.Black
        Me.T_DS_Buy_Gold_995.Location = New System.Drawing.Point(340, 463)
        Me.T_DS_Buy_Gold_995.Margin = New System.Windows.Forms.Padding(4)
        Me.T_DS_Buy_Gold_995.Name = "T_DS_Buy_Gold_995"
        Me.T_DS_Buy_Gold_995.Size = New System.Drawing.Size(207, 30)
        Me.T_DS_Buy_Gold_995.TabIndex = 18678
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.Location = New System.Drawing.Point(324, 434)
        Me.Label14.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(234, 25)
        Me.Label14.TabIndex = 18679
        Me.Label14.Text = "Equivalent (Kaser) 995"
        '
        'T_DS_Buy_Gold_18K
        '
        Me.T_DS_Buy_Gold_18K.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_DS_Buy_Gold_18K.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_DS_Buy_Gold_18K.ForeColor = System.Drawing.Color.Black
        Me.T_DS_Buy_Gold_18K.Location = New System.Drawing.Point(60, 463)
        Me.T_DS_Buy_Gold_18K.Margin = New System.Windows.Forms.Padding(4)
        Me.T_DS_Buy_Gold_18K.Name = "T_DS_Buy_Gold_18K"
        Me.T_DS_Buy_Gold_18K.Size = New System.Drawing.Size(183, 30)
        Me.T_DS_Buy_Gold_18K.TabIndex = 18676
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Location = New System.Drawing.Point(44, 434)
        Me.Label15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(224, 25)
        Me.Label15.TabIndex = 18677
        Me.Label15.Text = "Buy Gold (Kaser) 18K"
        '
        'T_DS_Equivalent_Sold_995
        '
        Me.T_DS_Equivalent_Sold_995.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_DS_Equivalent_Sold_995.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_DS_Equivalent_Sold_995.ForeColor = System.Drawing.Color.Black
        Me.T_DS_Equivalent_Sold_995.Location = New System.Drawing.Point(300, 170)
        Me.T_DS_Equivalent_Sold_995.Margin = New System.Windows.Forms.Padding(4)
        Me.T_DS_Equivalent_Sold_995.Name = "T_DS_Equivalent_Sold_995"
        Me.T_DS_Equivalent_Sold_995.Size = New System.Drawing.Size(277, 30)
        Me.T_DS_Equivalent_Sold_995.TabIndex = 18674
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(293, 142)
        Me.Label12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(245, 25)
        Me.Label12.TabIndex = 18675
        Me.Label12.Text = "Equivalent Weight (995)"
        '
        'T_DS_Total_Credit
        '
        Me.T_DS_Total_Credit.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_DS_Total_Credit.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_DS_Total_Credit.ForeColor = System.Drawing.Color.Black
        Me.T_DS_Total_Credit.Location = New System.Drawing.Point(627, 298)
        Me.T_DS_Total_Credit.Margin = New System.Windows.Forms.Padding(4)
        Me.T_DS_Total_Credit.Name = "T_DS_Total_Credit"
        Me.T_DS_Total_Credit.Size = New System.Drawing.Size(195, 30)
        Me.T_DS_Total_Credit.TabIndex = 18672
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(640, 270)
        Me.Label11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(143, 25)
        Me.Label11.TabIndex = 18673
        Me.Label11.Text = "$ Total Credit"
        '
        'T_DS_Stock_Value
        '
        Me.T_DS_Stock_Value.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_DS_Stock_Value.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_DS_Stock_Value.ForeColor = System.Drawing.Color.Black
        Me.T_DS_Stock_Value.Location = New System.Drawing.Point(57, 622)
        Me.T_DS_Stock_Value.Margin = New System.Windows.Forms.Padding(4)
        Me.T_DS_Stock_Value.Name = "T_DS_Stock_Value"
        Me.T_DS_Stock_Value.Size = New System.Drawing.Size(309, 30)
        Me.T_DS_Stock_Value.TabIndex = 18666
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(71, 593)
        Me.Label10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(163, 25)
        Me.Label10.TabIndex = 18667
        Me.Label10.Text = "Stock Value (g)"
        '
        'T_DS_Total_Cash
        '
        Me.T_DS_Total_Cash.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_DS_Total_Cash.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_DS_Total_Cash.ForeColor = System.Drawing.Color.Black
        Me.T_DS_Total_Cash.Location = New System.Drawing.Point(340, 298)
        Me.T_DS_Total_Cash.Margin = New System.Windows.Forms.Padding(4)
        Me.T_DS_Total_Cash.Name = "T_DS_Total_Cash"
        Me.T_DS_Total_Cash.Size = New System.Drawing.Size(207, 30)
        Me.T_DS_Total_Cash.TabIndex = 18664
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(345, 270)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(146, 25)
        Me.Label5.TabIndex = 18665
        Me.Label5.Text = "$ Total CASH"
        '
        'T_DS_Total_Sales
        '
        Me.T_DS_Total_Sales.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_DS_Total_Sales.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_DS_Total_Sales.ForeColor = System.Drawing.Color.Black
        Me.T_DS_Total_Sales.Location = New System.Drawing.Point(60, 298)
        Me.T_DS_Total_Sales.Margin = New System.Windows.Forms.Padding(4)
        Me.T_DS_Total_Sales.Name = "T_DS_Total_Sales"
        Me.T_DS_Total_Sales.Size = New System.Drawing.Size(183, 30)
        Me.T_DS_Total_Sales.TabIndex = 18662
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(68, 270)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(140, 25)
        Me.Label6.TabIndex = 18663
        Me.Label6.Text = "$ Total Sales"
        '
        'T_DS_Sold_Weight
        '
        Me.T_DS_Sold_Weight.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_DS_Sold_Weight.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_DS_Sold_Weight.ForeColor = System.Drawing.Color.Black
        Me.T_DS_Sold_Weight.Location = New System.Drawing.Point(60, 170)
        Me.T_DS_Sold_Weight.Margin = New System.Windows.Forms.Padding(4)
        Me.T_DS_Sold_Weight.Name = "T_DS_Sold_Weight"
        Me.T_DS_Sold_Weight.Size = New System.Drawing.Size(185, 30)
        Me.T_DS_Sold_Weight.TabIndex = 18660
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(55, 142)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(187, 25)
        Me.Label7.TabIndex = 18661
        Me.Label7.Text = "Sold Weight (18k)"
        '
        'TP3
        '
        Me.TP3.Controls.Add(Me.T_R_Total_Expenses)
        Me.TP3.Controls.Add(Me.Label34)
        Me.TP3.Controls.Add(Me.Button4)
        Me.TP3.Controls.Add(Me.T_R_Number_Of_Days)
        Me.TP3.Controls.Add(Me.Label32)
        Me.TP3.Controls.Add(Me.T_R_Stock_Value_Last_Modified)
        Me.TP3.Controls.Add(Me.Label19)
        Me.TP3.Controls.Add(Me.T_R_Buy_Gold_Out_Money)
        Me.TP3.Controls.Add(Me.Label20)
        Me.TP3.Controls.Add(Me.T_R_Buy995)
        Me.TP3.Controls.Add(Me.Label21)
        Me.TP3.Controls.Add(Me.T_R_Buy18K)
        Me.TP3.Controls.Add(Me.Label22)
        Me.TP3.Controls.Add(Me.T_R_Sold995)
        Me.TP3.Controls.Add(Me.Label23)
        Me.TP3.Controls.Add(Me.T_R_Total_Sales_Credit)
        Me.TP3.Controls.Add(Me.Label24)
        Me.TP3.Controls.Add(Me.T_R_Stock_Value)
        Me.TP3.Controls.Add(Me.Label25)
        Me.TP3.Controls.Add(Me.T_R_Total_Cash)
        Me.TP3.Controls.Add(Me.Label26)
        Me.TP3.Controls.Add(Me.T_R_Total_Sales)
        Me.TP3.Controls.Add(Me.Label27)
        Me.TP3.Controls.Add(Me.T_R_Sold_18k)
        Me.TP3.Controls.Add(Me.Label28)
        Me.TP3.Controls.Add(Me.Button1)
        Me.TP3.Controls.Add(Me.Label17)
        Me.TP3.Controls.Add(Me.DTP_From)
        Me.TP3.Controls.Add(Me.Label18)
        Me.TP3.Controls.Add(Me.DTP_TO)
        Me.TP3.Location = New System.Drawing.Point(4, 25)
        Me.TP3.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.TP3.Name = "TP3"
        Me.TP3.Padding = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.TP3.Size = New System.Drawing.Size(2055, 967)
        Me.TP3.TabIndex = 2
        Me.TP3.Text = "Report"
        Me.TP3.UseVisualStyleBackColor = True
        '
        'T_R_Total_Expenses
        '
        Me.T_R_Total_Expenses.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_R_Total_Expenses.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_R_Total_Expenses.ForeColor = System.Drawing.Color.Black
        Me.T_R_Total_Expenses.Location = New System.Drawing.Point(837, 217)
        Me.T_R_Total_Expenses.Margin = New System.Windows.Forms.Padding(4)
        Me.T_R_Total_Expenses.Name = "T_R_Total_Expenses"
        Me.T_R_Total_Expenses.Size = New System.Drawing.Size(195, 30)
        Me.T_R_Total_Expenses.TabIndex = 18711
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.ForeColor = System.Drawing.Color.Black
        Me.Label34.Location = New System.Drawing.Point(831, 188)
        Me.Label34.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(180, 25)
        Me.Label34.TabIndex = 18712
        Me.Label34.Text = "$ Total Expenses"
        '
        'Button4
        '
        Me.Button4.BackColor = System.Drawing.Color.Gray
        Me.Button4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button4.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.Button4.FlatAppearance.BorderSize = 0
        Me.Button4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button4.ForeColor = System.Drawing.Color.White
        Me.Button4.Location = New System.Drawing.Point(481, 786)
        Me.Button4.Margin = New System.Windows.Forms.Padding(4)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(255, 70)
        Me.Button4.TabIndex = 18710
        Me.Button4.Text = "Print Report"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'T_R_Number_Of_Days
        '
        Me.T_R_Number_Of_Days.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_R_Number_Of_Days.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_R_Number_Of_Days.ForeColor = System.Drawing.Color.Black
        Me.T_R_Number_Of_Days.Location = New System.Drawing.Point(27, 217)
        Me.T_R_Number_Of_Days.Margin = New System.Windows.Forms.Padding(4)
        Me.T_R_Number_Of_Days.Name = "T_R_Number_Of_Days"
        Me.T_R_Number_Of_Days.Size = New System.Drawing.Size(185, 30)
        Me.T_R_Number_Of_Days.TabIndex = 18708
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.ForeColor = System.Drawing.Color.Black
        Me.Label32.Location = New System.Drawing.Point(44, 187)
        Me.Label32.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(118, 25)
        Me.Label32.TabIndex = 18709
        Me.Label32.Text = "Nr Of Days"
        '
        'T_R_Stock_Value_Last_Modified
        '
        Me.T_R_Stock_Value_Last_Modified.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_R_Stock_Value_Last_Modified.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_R_Stock_Value_Last_Modified.ForeColor = System.Drawing.Color.Black
        Me.T_R_Stock_Value_Last_Modified.Location = New System.Drawing.Point(648, 668)
        Me.T_R_Stock_Value_Last_Modified.Margin = New System.Windows.Forms.Padding(4)
        Me.T_R_Stock_Value_Last_Modified.Name = "T_R_Stock_Value_Last_Modified"
        Me.T_R_Stock_Value_Last_Modified.Size = New System.Drawing.Size(309, 30)
        Me.T_R_Stock_Value_Last_Modified.TabIndex = 18706
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.Black
        Me.Label19.Location = New System.Drawing.Point(712, 639)
        Me.Label19.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(134, 25)
        Me.Label19.TabIndex = 18707
        Me.Label19.Text = "last Modified"
        '
        'T_R_Buy_Gold_Out_Money
        '
        Me.T_R_Buy_Gold_Out_Money.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_R_Buy_Gold_Out_Money.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_R_Buy_Gold_Out_Money.ForeColor = System.Drawing.Color.Black
        Me.T_R_Buy_Gold_Out_Money.Location = New System.Drawing.Point(837, 510)
        Me.T_R_Buy_Gold_Out_Money.Margin = New System.Windows.Forms.Padding(4)
        Me.T_R_Buy_Gold_Out_Money.Name = "T_R_Buy_Gold_Out_Money"
        Me.T_R_Buy_Gold_Out_Money.Size = New System.Drawing.Size(195, 30)
        Me.T_R_Buy_Gold_Out_Money.TabIndex = 18704
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.Black
        Me.Label20.Location = New System.Drawing.Point(836, 480)
        Me.Label20.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(199, 25)
        Me.Label20.TabIndex = 18705
        Me.Label20.Text = "$ Out Kaser Money"
        '
        'T_R_Buy995
        '
        Me.T_R_Buy995.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_R_Buy995.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_R_Buy995.ForeColor = System.Drawing.Color.Black
        Me.T_R_Buy995.Location = New System.Drawing.Point(552, 510)
        Me.T_R_Buy995.Margin = New System.Windows.Forms.Padding(4)
        Me.T_R_Buy995.Name = "T_R_Buy995"
        Me.T_R_Buy995.Size = New System.Drawing.Size(207, 30)
        Me.T_R_Buy995.TabIndex = 18702
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.Black
        Me.Label21.Location = New System.Drawing.Point(536, 480)
        Me.Label21.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(234, 25)
        Me.Label21.TabIndex = 18703
        Me.Label21.Text = "Equivalent (Kaser) 995"
        '
        'T_R_Buy18K
        '
        Me.T_R_Buy18K.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_R_Buy18K.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_R_Buy18K.ForeColor = System.Drawing.Color.Black
        Me.T_R_Buy18K.Location = New System.Drawing.Point(272, 510)
        Me.T_R_Buy18K.Margin = New System.Windows.Forms.Padding(4)
        Me.T_R_Buy18K.Name = "T_R_Buy18K"
        Me.T_R_Buy18K.Size = New System.Drawing.Size(183, 30)
        Me.T_R_Buy18K.TabIndex = 18700
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.Black
        Me.Label22.Location = New System.Drawing.Point(255, 480)
        Me.Label22.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(224, 25)
        Me.Label22.TabIndex = 18701
        Me.Label22.Text = "Buy Gold (Kaser) 18K"
        '
        'T_R_Sold995
        '
        Me.T_R_Sold995.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_R_Sold995.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_R_Sold995.ForeColor = System.Drawing.Color.Black
        Me.T_R_Sold995.Location = New System.Drawing.Point(541, 217)
        Me.T_R_Sold995.Margin = New System.Windows.Forms.Padding(4)
        Me.T_R_Sold995.Name = "T_R_Sold995"
        Me.T_R_Sold995.Size = New System.Drawing.Size(248, 30)
        Me.T_R_Sold995.TabIndex = 18698
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.Black
        Me.Label23.Location = New System.Drawing.Point(536, 187)
        Me.Label23.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(245, 25)
        Me.Label23.TabIndex = 18699
        Me.Label23.Text = "Equivalent Weight (995)"
        '
        'T_R_Total_Sales_Credit
        '
        Me.T_R_Total_Sales_Credit.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_R_Total_Sales_Credit.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_R_Total_Sales_Credit.ForeColor = System.Drawing.Color.Black
        Me.T_R_Total_Sales_Credit.Location = New System.Drawing.Point(837, 345)
        Me.T_R_Total_Sales_Credit.Margin = New System.Windows.Forms.Padding(4)
        Me.T_R_Total_Sales_Credit.Name = "T_R_Total_Sales_Credit"
        Me.T_R_Total_Sales_Credit.Size = New System.Drawing.Size(195, 30)
        Me.T_R_Total_Sales_Credit.TabIndex = 18696
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.Black
        Me.Label24.Location = New System.Drawing.Point(852, 315)
        Me.Label24.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(143, 25)
        Me.Label24.TabIndex = 18697
        Me.Label24.Text = "$ Total Credit"
        '
        'T_R_Stock_Value
        '
        Me.T_R_Stock_Value.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_R_Stock_Value.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_R_Stock_Value.ForeColor = System.Drawing.Color.Black
        Me.T_R_Stock_Value.Location = New System.Drawing.Point(268, 668)
        Me.T_R_Stock_Value.Margin = New System.Windows.Forms.Padding(4)
        Me.T_R_Stock_Value.Name = "T_R_Stock_Value"
        Me.T_R_Stock_Value.Size = New System.Drawing.Size(309, 30)
        Me.T_R_Stock_Value.TabIndex = 18694
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.Black
        Me.Label25.Location = New System.Drawing.Point(283, 639)
        Me.Label25.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(163, 25)
        Me.Label25.TabIndex = 18695
        Me.Label25.Text = "Stock Value (g)"
        '
        'T_R_Total_Cash
        '
        Me.T_R_Total_Cash.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_R_Total_Cash.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_R_Total_Cash.ForeColor = System.Drawing.Color.Black
        Me.T_R_Total_Cash.Location = New System.Drawing.Point(552, 345)
        Me.T_R_Total_Cash.Margin = New System.Windows.Forms.Padding(4)
        Me.T_R_Total_Cash.Name = "T_R_Total_Cash"
        Me.T_R_Total_Cash.Size = New System.Drawing.Size(207, 30)
        Me.T_R_Total_Cash.TabIndex = 18692
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.Black
        Me.Label26.Location = New System.Drawing.Point(556, 315)
        Me.Label26.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(146, 25)
        Me.Label26.TabIndex = 18693
        Me.Label26.Text = "$ Total CASH"
        '
        'T_R_Total_Sales
        '
        Me.T_R_Total_Sales.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_R_Total_Sales.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_R_Total_Sales.ForeColor = System.Drawing.Color.Black
        Me.T_R_Total_Sales.Location = New System.Drawing.Point(272, 345)
        Me.T_R_Total_Sales.Margin = New System.Windows.Forms.Padding(4)
        Me.T_R_Total_Sales.Name = "T_R_Total_Sales"
        Me.T_R_Total_Sales.Size = New System.Drawing.Size(183, 30)
        Me.T_R_Total_Sales.TabIndex = 18690
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.Black
        Me.Label27.Location = New System.Drawing.Point(279, 315)
        Me.Label27.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(140, 25)
        Me.Label27.TabIndex = 18691
        Me.Label27.Text = "$ Total Sales"
        '
        'T_R_Sold_18k
        '
        Me.T_R_Sold_18k.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_R_Sold_18k.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_R_Sold_18k.ForeColor = System.Drawing.Color.Black
        Me.T_R_Sold_18k.Location = New System.Drawing.Point(272, 217)
        Me.T_R_Sold_18k.Margin = New System.Windows.Forms.Padding(4)
        Me.T_R_Sold_18k.Name = "T_R_Sold_18k"
        Me.T_R_Sold_18k.Size = New System.Drawing.Size(185, 30)
        Me.T_R_Sold_18k.TabIndex = 18688
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.ForeColor = System.Drawing.Color.Black
        Me.Label28.Location = New System.Drawing.Point(267, 187)
        Me.Label28.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(187, 25)
        Me.Label28.TabIndex = 18689
        Me.Label28.Text = "Sold Weight (18k)"
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.Gray
        Me.Button1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.Button1.FlatAppearance.BorderSize = 0
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.White
        Me.Button1.Location = New System.Drawing.Point(433, 50)
        Me.Button1.Margin = New System.Windows.Forms.Padding(4)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(255, 70)
        Me.Button1.TabIndex = 18687
        Me.Button1.Text = "Load Report"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Black
        Me.Label17.Location = New System.Drawing.Point(45, 50)
        Me.Label17.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(58, 20)
        Me.Label17.TabIndex = 1961
        Me.Label17.Text = "FROM"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DTP_From
        '
        Me.DTP_From.CalendarForeColor = System.Drawing.Color.Navy
        Me.DTP_From.CalendarTitleForeColor = System.Drawing.Color.Navy
        Me.DTP_From.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTP_From.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTP_From.Location = New System.Drawing.Point(156, 43)
        Me.DTP_From.Margin = New System.Windows.Forms.Padding(5)
        Me.DTP_From.Name = "DTP_From"
        Me.DTP_From.Size = New System.Drawing.Size(181, 26)
        Me.DTP_From.TabIndex = 1960
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.Black
        Me.Label18.Location = New System.Drawing.Point(45, 91)
        Me.Label18.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(32, 20)
        Me.Label18.TabIndex = 1963
        Me.Label18.Text = "TO"
        '
        'DTP_TO
        '
        Me.DTP_TO.CalendarForeColor = System.Drawing.Color.Navy
        Me.DTP_TO.CalendarTitleForeColor = System.Drawing.Color.Navy
        Me.DTP_TO.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTP_TO.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTP_TO.Location = New System.Drawing.Point(156, 90)
        Me.DTP_TO.Margin = New System.Windows.Forms.Padding(5)
        Me.DTP_TO.Name = "DTP_TO"
        Me.DTP_TO.Size = New System.Drawing.Size(181, 26)
        Me.DTP_TO.TabIndex = 1962
        '
        'Frm_Operations_Daily_Transaction
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1827, 868)
        Me.Controls.Add(Me.TabControl1)
        Me.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.Name = "Frm_Operations_Daily_Transaction"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Operations Daily Transactions"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.TabControl1.ResumeLayout(False)
        Me.TP1.ResumeLayout(False)
        Me.TP1.PerformLayout()
        CType(Me.DG_Details, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.TP2.ResumeLayout(False)
        Me.TP2.PerformLayout()
        Me.TP3.ResumeLayout(False)
        Me.TP3.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TabControl1 As TabControl
    Friend WithEvents TP1 As TabPage
    Friend WithEvents TP2 As TabPage
    Friend WithEvents TP3 As TabPage
    Friend WithEvents Panel1 As Panel
    Friend WithEvents RB_Special_Orders As RadioButton
    Friend WithEvents RB_Repairs As RadioButton
    Friend WithEvents RB_Sales As RadioButton
    Friend WithEvents BP_Load_Client As Button
    Friend WithEvents T_Client_Name As TextBox
    Friend WithEvents T_DT_Price As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents T_DT_Weight As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents T_DT_Description As TextBox
    Friend WithEvents B_Update_Description As Button
    Friend WithEvents Label4 As Label
    Friend WithEvents DG_Details As DataGridView
    Friend WithEvents T_DT_Paid_Amount As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents T_DS_Stock_Value As TextBox
    Friend WithEvents Label10 As Label
    Friend WithEvents T_DS_Total_Cash As TextBox
    Friend WithEvents Label5 As Label
    Friend WithEvents T_DS_Total_Sales As TextBox
    Friend WithEvents Label6 As Label
    Friend WithEvents T_DS_Sold_Weight As TextBox
    Friend WithEvents Label7 As Label
    Friend WithEvents RB_Buy_Gold As RadioButton
    Friend WithEvents T_DS_Equivalent_Sold_995 As TextBox
    Friend WithEvents Label12 As Label
    Friend WithEvents T_DS_Total_Credit As TextBox
    Friend WithEvents Label11 As Label
    Friend WithEvents T_DS_Stock_Value_Last_Modified As TextBox
    Friend WithEvents Label8 As Label
    Friend WithEvents Label16 As Label
    Friend WithEvents T_DS_Buy_Gold_Money_Out As TextBox
    Friend WithEvents Label13 As Label
    Friend WithEvents T_DS_Buy_Gold_995 As TextBox
    Friend WithEvents Label14 As Label
    Friend WithEvents T_DS_Buy_Gold_18K As TextBox
    Friend WithEvents Label15 As Label
    Friend WithEvents B_DS_Save As Button
    Friend WithEvents DataGridViewButtonColumn1 As DataGridViewButtonColumn
    Friend WithEvents Label9 As Label
    Friend WithEvents CB_DT_Stock_Type As ComboBox
    Friend WithEvents Button1 As Button
    Friend WithEvents Label17 As Label
    Friend WithEvents DTP_From As DateTimePicker
    Friend WithEvents Label18 As Label
    Friend WithEvents DTP_TO As DateTimePicker
    Friend WithEvents DTP_DS_Operation_Day As DateTimePicker
    Friend WithEvents T_R_Stock_Value_Last_Modified As TextBox
    Friend WithEvents Label19 As Label
    Friend WithEvents T_R_Buy_Gold_Out_Money As TextBox
    Friend WithEvents Label20 As Label
    Friend WithEvents T_R_Buy995 As TextBox
    Friend WithEvents Label21 As Label
    Friend WithEvents T_R_Buy18K As TextBox
    Friend WithEvents Label22 As Label
    Friend WithEvents T_R_Sold995 As TextBox
    Friend WithEvents Label23 As Label
    Friend WithEvents T_R_Total_Sales_Credit As TextBox
    Friend WithEvents Label24 As Label
    Friend WithEvents T_R_Stock_Value As TextBox
    Friend WithEvents Label25 As Label
    Friend WithEvents T_R_Total_Cash As TextBox
    Friend WithEvents Label26 As Label
    Friend WithEvents T_R_Total_Sales As TextBox
    Friend WithEvents Label27 As Label
    Friend WithEvents T_R_Sold_18k As TextBox
    Friend WithEvents Label28 As Label
    Friend WithEvents RB_Payment As RadioButton
    Friend WithEvents Label30 As Label
    Friend WithEvents Label29 As Label
    Friend WithEvents Button2 As Button
    Friend WithEvents Button3 As Button
    Friend WithEvents DTP_DT_Operation_Day As DateTimePicker
    Friend WithEvents Label31 As Label
    Friend WithEvents T_R_Number_Of_Days As TextBox
    Friend WithEvents Label32 As Label
    Friend WithEvents Button4 As Button
    Friend WithEvents Button5 As Button
    Friend WithEvents RB_Expenses As RadioButton
    Friend WithEvents T_DS_Total_Expenses As TextBox
    Friend WithEvents Label33 As Label
    Friend WithEvents T_R_Total_Expenses As TextBox
    Friend WithEvents Label34 As Label
End Class
