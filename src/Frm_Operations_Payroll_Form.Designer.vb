<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Operations_Payroll_Form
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Operations_Payroll_Form))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.T_Employee_Name = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.B_Save_Print = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.T_SSN = New System.Windows.Forms.TextBox()
        Me.T_Rate_Hour = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.T_Job_Title = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.T_Hours_Month = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.T_Basic_Salary = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.T_Email = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.T_Phone_Number = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.T_Overtime_Rate_Hour = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.T_Month = New System.Windows.Forms.TextBox()
        Me.T_Year = New System.Windows.Forms.TextBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.T_Total_Net = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.T_Total_Deductions = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.T_Total_Earnings = New System.Windows.Forms.TextBox()
        Me.P_Others = New System.Windows.Forms.Panel()
        Me.B_Add = New System.Windows.Forms.Button()
        Me.T_Amount = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.RB_Deduct = New System.Windows.Forms.RadioButton()
        Me.RB_Add = New System.Windows.Forms.RadioButton()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.CB_Type = New System.Windows.Forms.ComboBox()
        Me.DG_Others = New System.Windows.Forms.DataGridView()
        Me.Column1 = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.B_Cancel = New System.Windows.Forms.Button()
        Me.T_Total_Hours = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.T_Earnings = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.T_Other_Earnings = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.T_Other_Deductions = New System.Windows.Forms.TextBox()
        Me.CB_Overtime = New System.Windows.Forms.CheckBox()
        Me.B_Revoke_Payroll = New System.Windows.Forms.Button()
        Me.L_Warehouse = New System.Windows.Forms.Label()
        Me.CB_Warehouse = New System.Windows.Forms.ComboBox()
        Me.Panel1.SuspendLayout()
        Me.P_Others.SuspendLayout()
        CType(Me.DG_Others, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(311, 24)
        Me.Label2.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(160, 20)
        Me.Label2.TabIndex = 18707
        Me.Label2.Text = "EMPLOYEE NAME"
        '
        'T_Employee_Name
        '
        Me.T_Employee_Name.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Employee_Name.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Employee_Name.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Employee_Name.ForeColor = System.Drawing.Color.Black
        Me.T_Employee_Name.Location = New System.Drawing.Point(303, 48)
        Me.T_Employee_Name.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Employee_Name.Name = "T_Employee_Name"
        Me.T_Employee_Name.Size = New System.Drawing.Size(493, 26)
        Me.T_Employee_Name.TabIndex = 18706
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(175, 24)
        Me.Label1.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(57, 20)
        Me.Label1.TabIndex = 18711
        Me.Label1.Text = "YEAR"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(32, 24)
        Me.Label5.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(75, 20)
        Me.Label5.TabIndex = 18710
        Me.Label5.Text = "MONTH"
        '
        'B_Save_Print
        '
        Me.B_Save_Print.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Save_Print.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.B_Save_Print.FlatAppearance.BorderSize = 0
        Me.B_Save_Print.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Save_Print.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Save_Print.ForeColor = System.Drawing.Color.White
        Me.B_Save_Print.Location = New System.Drawing.Point(922, 800)
        Me.B_Save_Print.BackColor = System.Drawing.Color.Gray
        Me.B_Save_Print.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.B_Save_Print.Name = "B_Save_Print"
        Me.B_Save_Print.Size = New System.Drawing.Size(199, 73)
        Me.B_Save_Print.TabIndex = 18712
        Me.B_Save_Print.Text = "SAVE && PRINT"
        Me.B_Save_Print.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(859, 24)
        Me.Label3.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(44, 20)
        Me.Label3.TabIndex = 18714
        Me.Label3.Text = "SSN"
        '
        'T_SSN
        '
        Me.T_SSN.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_SSN.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_SSN.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_SSN.ForeColor = System.Drawing.Color.Black
        Me.T_SSN.Location = New System.Drawing.Point(847, 49)
        Me.T_SSN.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_SSN.Name = "T_SSN"
        Me.T_SSN.Size = New System.Drawing.Size(189, 26)
        Me.T_SSN.TabIndex = 18713
        '
        'T_Rate_Hour
        '
        Me.T_Rate_Hour.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Rate_Hour.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Rate_Hour.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Rate_Hour.Location = New System.Drawing.Point(489, 202)
        Me.T_Rate_Hour.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Rate_Hour.Name = "T_Rate_Hour"
        Me.T_Rate_Hour.Size = New System.Drawing.Size(113, 26)
        Me.T_Rate_Hour.TabIndex = 18730
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.Black
        Me.Label20.Location = New System.Drawing.Point(485, 178)
        Me.Label20.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(115, 20)
        Me.Label20.TabIndex = 18731
        Me.Label20.Text = "RATE/HOUR"
        '
        'T_Job_Title
        '
        Me.T_Job_Title.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Job_Title.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Job_Title.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Job_Title.ForeColor = System.Drawing.Color.Black
        Me.T_Job_Title.Location = New System.Drawing.Point(1065, 47)
        Me.T_Job_Title.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Job_Title.Name = "T_Job_Title"
        Me.T_Job_Title.Size = New System.Drawing.Size(379, 26)
        Me.T_Job_Title.TabIndex = 18715
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.Black
        Me.Label18.Location = New System.Drawing.Point(1065, 22)
        Me.Label18.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(100, 20)
        Me.Label18.TabIndex = 18729
        Me.Label18.Text = "JOB TITLE"
        '
        'T_Hours_Month
        '
        Me.T_Hours_Month.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Hours_Month.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Hours_Month.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Hours_Month.Location = New System.Drawing.Point(303, 202)
        Me.T_Hours_Month.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Hours_Month.Name = "T_Hours_Month"
        Me.T_Hours_Month.Size = New System.Drawing.Size(155, 26)
        Me.T_Hours_Month.TabIndex = 18720
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Black
        Me.Label17.Location = New System.Drawing.Point(298, 178)
        Me.Label17.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(158, 20)
        Me.Label17.TabIndex = 18728
        Me.Label17.Text = "HOURS/MONTHS"
        '
        'T_Basic_Salary
        '
        Me.T_Basic_Salary.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Basic_Salary.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Basic_Salary.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Basic_Salary.Location = New System.Drawing.Point(35, 202)
        Me.T_Basic_Salary.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Basic_Salary.Name = "T_Basic_Salary"
        Me.T_Basic_Salary.Size = New System.Drawing.Size(234, 26)
        Me.T_Basic_Salary.TabIndex = 18718
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Black
        Me.Label16.Location = New System.Drawing.Point(31, 178)
        Me.Label16.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(141, 20)
        Me.Label16.TabIndex = 18727
        Me.Label16.Text = "BASIC SALARY"
        '
        'T_Email
        '
        Me.T_Email.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Email.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Email.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Email.ForeColor = System.Drawing.Color.Black
        Me.T_Email.Location = New System.Drawing.Point(1065, 119)
        Me.T_Email.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Email.Name = "T_Email"
        Me.T_Email.Size = New System.Drawing.Size(379, 26)
        Me.T_Email.TabIndex = 18717
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Location = New System.Drawing.Point(1065, 94)
        Me.Label15.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(65, 20)
        Me.Label15.TabIndex = 18726
        Me.Label15.Text = "EMAIL"
        '
        'T_Phone_Number
        '
        Me.T_Phone_Number.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Phone_Number.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Phone_Number.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Phone_Number.Location = New System.Drawing.Point(848, 121)
        Me.T_Phone_Number.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Phone_Number.Name = "T_Phone_Number"
        Me.T_Phone_Number.Size = New System.Drawing.Size(188, 26)
        Me.T_Phone_Number.TabIndex = 18716
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(843, 96)
        Me.Label9.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(152, 20)
        Me.Label9.TabIndex = 18725
        Me.Label9.Text = "PHONE NUMBER"
        '
        'T_Overtime_Rate_Hour
        '
        Me.T_Overtime_Rate_Hour.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Overtime_Rate_Hour.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Overtime_Rate_Hour.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Overtime_Rate_Hour.Location = New System.Drawing.Point(621, 202)
        Me.T_Overtime_Rate_Hour.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Overtime_Rate_Hour.Name = "T_Overtime_Rate_Hour"
        Me.T_Overtime_Rate_Hour.Size = New System.Drawing.Size(175, 26)
        Me.T_Overtime_Rate_Hour.TabIndex = 18722
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(616, 178)
        Me.Label6.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(172, 20)
        Me.Label6.TabIndex = 18723
        Me.Label6.Text = "OVERTIME / HOUR"
        '
        'T_Month
        '
        Me.T_Month.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Month.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Month.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Month.ForeColor = System.Drawing.Color.Black
        Me.T_Month.Location = New System.Drawing.Point(33, 48)
        Me.T_Month.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Month.Name = "T_Month"
        Me.T_Month.Size = New System.Drawing.Size(107, 26)
        Me.T_Month.TabIndex = 18732
        '
        'T_Year
        '
        Me.T_Year.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Year.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Year.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Year.ForeColor = System.Drawing.Color.Black
        Me.T_Year.Location = New System.Drawing.Point(162, 48)
        Me.T_Year.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Year.Name = "T_Year"
        Me.T_Year.Size = New System.Drawing.Size(107, 26)
        Me.T_Year.TabIndex = 18733
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Label10)
        Me.Panel1.Controls.Add(Me.T_Total_Net)
        Me.Panel1.Controls.Add(Me.Label8)
        Me.Panel1.Controls.Add(Me.T_Total_Deductions)
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Controls.Add(Me.T_Total_Earnings)
        Me.Panel1.Location = New System.Drawing.Point(1023, 453)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(5, 2, 5, 2)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(469, 298)
        Me.Panel1.TabIndex = 18734
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(41, 228)
        Me.Label10.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(105, 20)
        Me.Label10.TabIndex = 18740
        Me.Label10.Text = "TOTAL NET"
        '
        'T_Total_Net
        '
        Me.T_Total_Net.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Total_Net.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Total_Net.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold)
        Me.T_Total_Net.ForeColor = System.Drawing.Color.Black
        Me.T_Total_Net.Location = New System.Drawing.Point(41, 252)
        Me.T_Total_Net.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Total_Net.Name = "T_Total_Net"
        Me.T_Total_Net.Size = New System.Drawing.Size(379, 30)
        Me.T_Total_Net.TabIndex = 18739
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(41, 137)
        Me.Label8.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(188, 20)
        Me.Label8.TabIndex = 18738
        Me.Label8.Text = "TOTAL DEDUCTIONS"
        '
        'T_Total_Deductions
        '
        Me.T_Total_Deductions.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Total_Deductions.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Total_Deductions.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold)
        Me.T_Total_Deductions.ForeColor = System.Drawing.Color.Black
        Me.T_Total_Deductions.Location = New System.Drawing.Point(41, 161)
        Me.T_Total_Deductions.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Total_Deductions.Name = "T_Total_Deductions"
        Me.T_Total_Deductions.Size = New System.Drawing.Size(379, 30)
        Me.T_Total_Deductions.TabIndex = 18737
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(41, 40)
        Me.Label7.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(162, 20)
        Me.Label7.TabIndex = 18736
        Me.Label7.Text = "TOTAL EARNINGS"
        '
        'T_Total_Earnings
        '
        Me.T_Total_Earnings.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Total_Earnings.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Total_Earnings.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold)
        Me.T_Total_Earnings.ForeColor = System.Drawing.Color.Black
        Me.T_Total_Earnings.Location = New System.Drawing.Point(41, 64)
        Me.T_Total_Earnings.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Total_Earnings.Name = "T_Total_Earnings"
        Me.T_Total_Earnings.Size = New System.Drawing.Size(379, 30)
        Me.T_Total_Earnings.TabIndex = 18735
        '
        'P_Others
        '
        Me.P_Others.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.P_Others.Controls.Add(Me.B_Add)
        Me.P_Others.Controls.Add(Me.T_Amount)
        Me.P_Others.Controls.Add(Me.Label14)
        Me.P_Others.Controls.Add(Me.RB_Deduct)
        Me.P_Others.Controls.Add(Me.RB_Add)
        Me.P_Others.Controls.Add(Me.Label29)
        Me.P_Others.Controls.Add(Me.CB_Type)
        Me.P_Others.Location = New System.Drawing.Point(8, 246)
        Me.P_Others.Margin = New System.Windows.Forms.Padding(5, 2, 5, 2)
        Me.P_Others.Name = "P_Others"
        Me.P_Others.Size = New System.Drawing.Size(825, 95)
        Me.P_Others.TabIndex = 18741
        '
        'B_Add
        '
        Me.B_Add.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Add.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.B_Add.FlatAppearance.BorderSize = 0
        Me.B_Add.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Add.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Add.ForeColor = System.Drawing.Color.White
        Me.B_Add.Location = New System.Drawing.Point(610, 15)
        Me.B_Add.BackColor = System.Drawing.Color.Gray
        Me.B_Add.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.B_Add.Name = "B_Add"
        Me.B_Add.Size = New System.Drawing.Size(176, 65)
        Me.B_Add.TabIndex = 18752
        Me.B_Add.Text = "ADD"
        Me.B_Add.UseVisualStyleBackColor = True
        '
        'T_Amount
        '
        Me.T_Amount.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Amount.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Amount.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Amount.Location = New System.Drawing.Point(480, 39)
        Me.T_Amount.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Amount.Name = "T_Amount"
        Me.T_Amount.Size = New System.Drawing.Size(113, 26)
        Me.T_Amount.TabIndex = 18752
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.Location = New System.Drawing.Point(488, 13)
        Me.Label14.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(88, 20)
        Me.Label14.TabIndex = 18753
        Me.Label14.Text = "AMOUNT"
        '
        'RB_Deduct
        '
        Me.RB_Deduct.BackgroundImage = CType(resources.GetObject("RB_Deduct.BackgroundImage"), System.Drawing.Image)
        Me.RB_Deduct.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.RB_Deduct.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RB_Deduct.ForeColor = System.Drawing.Color.White
        Me.RB_Deduct.Location = New System.Drawing.Point(293, 58)
        Me.RB_Deduct.Margin = New System.Windows.Forms.Padding(5, 2, 5, 2)
        Me.RB_Deduct.Name = "RB_Deduct"
        Me.RB_Deduct.Size = New System.Drawing.Size(157, 24)
        Me.RB_Deduct.TabIndex = 1939
        Me.RB_Deduct.TabStop = True
        Me.RB_Deduct.Text = "DEDUCT"
        Me.RB_Deduct.UseVisualStyleBackColor = True
        '
        'RB_Add
        '
        Me.RB_Add.BackgroundImage = CType(resources.GetObject("RB_Add.BackgroundImage"), System.Drawing.Image)
        Me.RB_Add.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.RB_Add.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RB_Add.ForeColor = System.Drawing.Color.White
        Me.RB_Add.Location = New System.Drawing.Point(293, 15)
        Me.RB_Add.Margin = New System.Windows.Forms.Padding(5, 2, 5, 2)
        Me.RB_Add.Name = "RB_Add"
        Me.RB_Add.Size = New System.Drawing.Size(157, 24)
        Me.RB_Add.TabIndex = 1938
        Me.RB_Add.TabStop = True
        Me.RB_Add.Text = "ADD"
        Me.RB_Add.UseVisualStyleBackColor = True
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.Color.Black
        Me.Label29.Location = New System.Drawing.Point(21, 13)
        Me.Label29.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(54, 20)
        Me.Label29.TabIndex = 1937
        Me.Label29.Text = "TYPE"
        '
        'CB_Type
        '
        Me.CB_Type.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Type.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Type.ForeColor = System.Drawing.Color.Black
        Me.CB_Type.FormattingEnabled = True
        Me.CB_Type.Location = New System.Drawing.Point(21, 39)
        Me.CB_Type.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_Type.Name = "CB_Type"
        Me.CB_Type.Size = New System.Drawing.Size(238, 28)
        Me.CB_Type.TabIndex = 1936
        '
        'DG_Others
        '
        Me.DG_Others.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.ColumnHeader
        Me.DG_Others.BackgroundColor = System.Drawing.Color.White
        Me.DG_Others.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DG_Others.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG_Others.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1})
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DG_Others.DefaultCellStyle = DataGridViewCellStyle1
        Me.DG_Others.Location = New System.Drawing.Point(25, 463)
        Me.DG_Others.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.DG_Others.Name = "DG_Others"
        Me.DG_Others.RowHeadersVisible = False
        Me.DG_Others.RowHeadersWidth = 57
        Me.DG_Others.RowTemplate.Height = 29
        Me.DG_Others.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DG_Others.Size = New System.Drawing.Size(821, 298)
        Me.DG_Others.TabIndex = 18742
        '
        'Column1
        '
        Me.Column1.HeaderText = "DELETE"
        Me.Column1.MinimumWidth = 7
        Me.Column1.Name = "Column1"
        Me.Column1.Width = 68
        '
        'B_Cancel
        '
        Me.B_Cancel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Cancel.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.B_Cancel.FlatAppearance.BorderSize = 0
        Me.B_Cancel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Cancel.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Cancel.ForeColor = System.Drawing.Color.White
        Me.B_Cancel.Location = New System.Drawing.Point(1409, 800)
        Me.B_Cancel.BackColor = System.Drawing.Color.Gray
        Me.B_Cancel.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.B_Cancel.Name = "B_Cancel"
        Me.B_Cancel.Size = New System.Drawing.Size(199, 73)
        Me.B_Cancel.TabIndex = 18743
        Me.B_Cancel.Text = "CANCEL"
        Me.B_Cancel.UseVisualStyleBackColor = True
        '
        'T_Total_Hours
        '
        Me.T_Total_Hours.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Total_Hours.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Total_Hours.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Total_Hours.Location = New System.Drawing.Point(33, 121)
        Me.T_Total_Hours.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Total_Hours.Name = "T_Total_Hours"
        Me.T_Total_Hours.Size = New System.Drawing.Size(236, 26)
        Me.T_Total_Hours.TabIndex = 18744
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(15, 97)
        Me.Label4.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(250, 20)
        Me.Label4.TabIndex = 18745
        Me.Label4.Text = "TOTAL HOURS THIS MONTH"
        '
        'Panel3
        '
        Me.Panel3.BackgroundImage = CType(resources.GetObject("Panel3.BackgroundImage"), System.Drawing.Image)
        Me.Panel3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel3.Location = New System.Drawing.Point(855, 182)
        Me.Panel3.Margin = New System.Windows.Forms.Padding(5, 2, 5, 2)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(136, 69)
        Me.Panel3.TabIndex = 18746
        '
        'Panel4
        '
        Me.Panel4.BackgroundImage = CType(resources.GetObject("Panel4.BackgroundImage"), System.Drawing.Image)
        Me.Panel4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel4.Location = New System.Drawing.Point(855, 284)
        Me.Panel4.Margin = New System.Windows.Forms.Padding(5, 2, 5, 2)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(136, 69)
        Me.Panel4.TabIndex = 18747
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(1065, 171)
        Me.Label11.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(178, 20)
        Me.Label11.TabIndex = 18742
        Me.Label11.Text = "SALARY EARNINGS"
        '
        'T_Earnings
        '
        Me.T_Earnings.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Earnings.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Earnings.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Earnings.ForeColor = System.Drawing.Color.Black
        Me.T_Earnings.Location = New System.Drawing.Point(1065, 202)
        Me.T_Earnings.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Earnings.Name = "T_Earnings"
        Me.T_Earnings.Size = New System.Drawing.Size(379, 30)
        Me.T_Earnings.TabIndex = 18741
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(1065, 274)
        Me.Label12.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(166, 20)
        Me.Label12.TabIndex = 18749
        Me.Label12.Text = "OTHER EARNINGS"
        '
        'T_Other_Earnings
        '
        Me.T_Other_Earnings.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Other_Earnings.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Other_Earnings.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Other_Earnings.ForeColor = System.Drawing.Color.Black
        Me.T_Other_Earnings.Location = New System.Drawing.Point(1065, 303)
        Me.T_Other_Earnings.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Other_Earnings.Name = "T_Other_Earnings"
        Me.T_Other_Earnings.Size = New System.Drawing.Size(379, 30)
        Me.T_Other_Earnings.TabIndex = 18748
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Location = New System.Drawing.Point(1065, 366)
        Me.Label13.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(192, 20)
        Me.Label13.TabIndex = 18751
        Me.Label13.Text = "OTHER DEDUCTIONS"
        '
        'T_Other_Deductions
        '
        Me.T_Other_Deductions.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Other_Deductions.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Other_Deductions.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Other_Deductions.ForeColor = System.Drawing.Color.Black
        Me.T_Other_Deductions.Location = New System.Drawing.Point(1065, 395)
        Me.T_Other_Deductions.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Other_Deductions.Name = "T_Other_Deductions"
        Me.T_Other_Deductions.Size = New System.Drawing.Size(379, 30)
        Me.T_Other_Deductions.TabIndex = 18750
        '
        'CB_Overtime
        '
        Me.CB_Overtime.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CB_Overtime.Enabled = False
        Me.CB_Overtime.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB_Overtime.ForeColor = System.Drawing.Color.White
        Me.CB_Overtime.Location = New System.Drawing.Point(303, 114)
        Me.CB_Overtime.BackColor = System.Drawing.Color.Gray
        Me.CB_Overtime.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_Overtime.Name = "CB_Overtime"
        Me.CB_Overtime.Size = New System.Drawing.Size(299, 27)
        Me.CB_Overtime.TabIndex = 18752
        Me.CB_Overtime.Text = "ELIGIBLE FOR OVERTIME"
        Me.CB_Overtime.UseVisualStyleBackColor = True
        '
        'B_Revoke_Payroll
        '
        Me.B_Revoke_Payroll.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Revoke_Payroll.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.B_Revoke_Payroll.FlatAppearance.BorderSize = 0
        Me.B_Revoke_Payroll.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Revoke_Payroll.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Revoke_Payroll.ForeColor = System.Drawing.Color.White
        Me.B_Revoke_Payroll.Location = New System.Drawing.Point(1166, 800)
        Me.B_Revoke_Payroll.BackColor = System.Drawing.Color.Gray
        Me.B_Revoke_Payroll.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.B_Revoke_Payroll.Name = "B_Revoke_Payroll"
        Me.B_Revoke_Payroll.Size = New System.Drawing.Size(199, 73)
        Me.B_Revoke_Payroll.TabIndex = 18753
        Me.B_Revoke_Payroll.Text = "REVOKE PAYROLL"
        Me.B_Revoke_Payroll.UseVisualStyleBackColor = True
        '
        'L_Warehouse
        '
        Me.L_Warehouse.AutoSize = True
        Me.L_Warehouse.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Warehouse.ForeColor = System.Drawing.Color.Black
        Me.L_Warehouse.Location = New System.Drawing.Point(616, 90)
        Me.L_Warehouse.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.L_Warehouse.Name = "L_Warehouse"
        Me.L_Warehouse.Size = New System.Drawing.Size(124, 20)
        Me.L_Warehouse.TabIndex = 18754
        Me.L_Warehouse.Text = "WAREHOUSE"
        '
        'CB_Warehouse
        '
        Me.CB_Warehouse.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.CB_Warehouse.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Warehouse.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Warehouse.ForeColor = System.Drawing.Color.Black
        Me.CB_Warehouse.FormattingEnabled = True
        Me.CB_Warehouse.Location = New System.Drawing.Point(618, 114)
        Me.CB_Warehouse.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_Warehouse.Name = "CB_Warehouse"
        Me.CB_Warehouse.Size = New System.Drawing.Size(178, 28)
        Me.CB_Warehouse.TabIndex = 18755
        '
        'Frm_Operations_Payroll_Form
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1924, 903)
        Me.Controls.Add(Me.L_Warehouse)
        Me.Controls.Add(Me.CB_Warehouse)
        Me.Controls.Add(Me.B_Revoke_Payroll)
        Me.Controls.Add(Me.CB_Overtime)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.T_Other_Deductions)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.T_Other_Earnings)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.T_Earnings)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.T_Total_Hours)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.B_Cancel)
        Me.Controls.Add(Me.DG_Others)
        Me.Controls.Add(Me.P_Others)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.T_Year)
        Me.Controls.Add(Me.T_Month)
        Me.Controls.Add(Me.T_Rate_Hour)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.T_Job_Title)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.T_Hours_Month)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.T_Basic_Salary)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.T_Email)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.T_Phone_Number)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.T_Overtime_Rate_Hour)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.T_SSN)
        Me.Controls.Add(Me.B_Save_Print)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.T_Employee_Name)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(5, 2, 5, 2)
        Me.Name = "Frm_Operations_Payroll_Form"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Payroll Form"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.P_Others.ResumeLayout(False)
        Me.P_Others.PerformLayout()
        CType(Me.DG_Others, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label2 As Label
    Friend WithEvents T_Employee_Name As TextBox
    Friend WithEvents B_Save_Print As Button
    Friend WithEvents Label1 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents T_SSN As TextBox
    Friend WithEvents T_Rate_Hour As TextBox
    Friend WithEvents Label20 As Label
    Friend WithEvents T_Job_Title As TextBox
    Friend WithEvents Label18 As Label
    Friend WithEvents T_Hours_Month As TextBox
    Friend WithEvents Label17 As Label
    Friend WithEvents T_Basic_Salary As TextBox
    Friend WithEvents Label16 As Label
    Friend WithEvents T_Email As TextBox
    Friend WithEvents Label15 As Label
    Friend WithEvents T_Phone_Number As TextBox
    Friend WithEvents Label9 As Label
    Friend WithEvents T_Overtime_Rate_Hour As TextBox
    Friend WithEvents Label6 As Label
    Friend WithEvents T_Month As TextBox
    Friend WithEvents T_Year As TextBox
    Friend WithEvents Panel1 As Panel
    Friend WithEvents Label10 As Label
    Friend WithEvents T_Total_Net As TextBox
    Friend WithEvents Label8 As Label
    Friend WithEvents T_Total_Deductions As TextBox
    Friend WithEvents Label7 As Label
    Friend WithEvents T_Total_Earnings As TextBox
    Friend WithEvents P_Others As Panel
    Friend WithEvents DG_Others As DataGridView
    Friend WithEvents Column1 As DataGridViewButtonColumn
    Friend WithEvents B_Cancel As Button
    Friend WithEvents T_Total_Hours As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents Panel3 As Panel
    Friend WithEvents Panel4 As Panel
    Friend WithEvents Label11 As Label
    Friend WithEvents T_Earnings As TextBox
    Friend WithEvents Label12 As Label
    Friend WithEvents T_Other_Earnings As TextBox
    Friend WithEvents Label13 As Label
    Friend WithEvents T_Other_Deductions As TextBox
    Friend WithEvents B_Add As Button
    Friend WithEvents T_Amount As TextBox
    Friend WithEvents Label14 As Label
    Friend WithEvents RB_Deduct As RadioButton
    Friend WithEvents RB_Add As RadioButton
    Friend WithEvents Label29 As Label
    Friend WithEvents CB_Type As ComboBox
    Friend WithEvents CB_Overtime As CheckBox
    Friend WithEvents B_Revoke_Payroll As Button
    Friend WithEvents L_Warehouse As Label
    Friend WithEvents CB_Warehouse As ComboBox
End Class
