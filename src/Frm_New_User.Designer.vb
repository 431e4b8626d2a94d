<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class Frm_New_User
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_New_User))
        Dim DataGridViewCellStyle23 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle24 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle59 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle60 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.T_Password = New System.Windows.Forms.TextBox()
        Me.T_User = New System.Windows.Forms.TextBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.L_User_Exist = New System.Windows.Forms.Label()
        Me.T_Access_Right = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.CB_Access_Right = New System.Windows.Forms.ComboBox()
        Me.DG1 = New System.Windows.Forms.DataGridView()
        Me.T_Code = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.BP_ThumpImp = New System.Windows.Forms.Button()
        Me.B_Save = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.L_Finger_Print = New System.Windows.Forms.Label()
        Me.P_Finger_Print = New System.Windows.Forms.PictureBox()
        Me.T_Annual_Leaves = New System.Windows.Forms.TextBox()
        Me.T_Overtime_Rate_Hour = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.DTP_Active_Date = New System.Windows.Forms.DateTimePicker()
        Me.T_Emergency_Contact = New System.Windows.Forms.TextBox()
        Me.T_Phone_Number = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.T_Remarks = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.B_Update = New System.Windows.Forms.Button()
        Me.B_Delete = New System.Windows.Forms.Button()
        Me.P_Image = New System.Windows.Forms.Panel()
        Me.BP_Capture_Image = New System.Windows.Forms.Button()
        Me.BP_Upload_Image = New System.Windows.Forms.Button()
        Me.PB_Gallery1 = New System.Windows.Forms.PictureBox()
        Me.T_Last_Name = New System.Windows.Forms.TextBox()
        Me.T_First_Name = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.DTP_DOB = New System.Windows.Forms.DateTimePicker()
        Me.T_SSN = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.T_Email = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.T_Basic_Salary = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.CB_Overtime = New System.Windows.Forms.CheckBox()
        Me.T_Hours_Month = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.DG_Gallery = New System.Windows.Forms.DataGridView()
        Me.Column1 = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.T_Description = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.B_Delete_Document = New System.Windows.Forms.Button()
        Me.B_Upload_Document = New System.Windows.Forms.Button()
        Me.T_Job_Title = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.BP_Load_Client = New System.Windows.Forms.Button()
        Me.T_Account_Name = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.T_Rate_Hour = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.L_Warehouse = New System.Windows.Forms.Label()
        Me.CB_Warehouse = New System.Windows.Forms.ComboBox()
        Me.CB_Generate_Salary = New System.Windows.Forms.CheckBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.DG_Warehouse = New System.Windows.Forms.DataGridView()
        Me.DataGridViewButtonColumn1 = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.B_Add_Warehouse = New System.Windows.Forms.Button()
        Me.Panel1.SuspendLayout()
        CType(Me.DG1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.P_Finger_Print, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.P_Image.SuspendLayout()
        CType(Me.PB_Gallery1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        CType(Me.DG_Gallery, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DG_Warehouse, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'T_Password
        '
        Me.T_Password.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Password.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Password.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Password.Location = New System.Drawing.Point(580, 109)
        Me.T_Password.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Password.Name = "T_Password"
        Me.T_Password.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.T_Password.Size = New System.Drawing.Size(197, 26)
        Me.T_Password.TabIndex = 4
        '
        'T_User
        '
        Me.T_User.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_User.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_User.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_User.Location = New System.Drawing.Point(393, 108)
        Me.T_User.Margin = New System.Windows.Forms.Padding(4)
        Me.T_User.Name = "T_User"
        Me.T_User.Size = New System.Drawing.Size(169, 26)
        Me.T_User.TabIndex = 3
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.Controls.Add(Me.L_User_Exist)
        Me.Panel1.Location = New System.Drawing.Point(484, 2)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(452, 41)
        Me.Panel1.TabIndex = 16
        '
        'L_User_Exist
        '
        Me.L_User_Exist.AutoSize = True
        Me.L_User_Exist.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_User_Exist.ForeColor = System.Drawing.Color.Black
        Me.L_User_Exist.Location = New System.Drawing.Point(80, 9)
        Me.L_User_Exist.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.L_User_Exist.Name = "L_User_Exist"
        Me.L_User_Exist.Size = New System.Drawing.Size(269, 20)
        Me.L_User_Exist.TabIndex = 10
        Me.L_User_Exist.Text = "USER NAME ALREADY EXISTS"
        Me.L_User_Exist.Visible = False
        '
        'T_Access_Right
        '
        Me.T_Access_Right.Location = New System.Drawing.Point(971, 15)
        Me.T_Access_Right.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Access_Right.Name = "T_Access_Right"
        Me.T_Access_Right.Size = New System.Drawing.Size(60, 28)
        Me.T_Access_Right.TabIndex = 3
        Me.T_Access_Right.Visible = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(576, 86)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(111, 20)
        Me.Label4.TabIndex = 15
        Me.Label4.Text = "PASSWORD"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(801, 86)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(140, 20)
        Me.Label3.TabIndex = 14
        Me.Label3.Text = "ACCESS RIGHT"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(393, 84)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(113, 20)
        Me.Label2.TabIndex = 13
        Me.Label2.Text = "USER NAME"
        '
        'CB_Access_Right
        '
        Me.CB_Access_Right.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Access_Right.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB_Access_Right.FormattingEnabled = True
        Me.CB_Access_Right.Location = New System.Drawing.Point(805, 109)
        Me.CB_Access_Right.Margin = New System.Windows.Forms.Padding(4)
        Me.CB_Access_Right.Name = "CB_Access_Right"
        Me.CB_Access_Right.Size = New System.Drawing.Size(219, 28)
        Me.CB_Access_Right.TabIndex = 5
        '
        'DG1
        '
        Me.DG1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG1.Location = New System.Drawing.Point(275, 25)
        Me.DG1.Margin = New System.Windows.Forms.Padding(4)
        Me.DG1.Name = "DG1"
        Me.DG1.RowHeadersWidth = 51
        Me.DG1.Size = New System.Drawing.Size(31, 36)
        Me.DG1.TabIndex = 9
        Me.DG1.Visible = False
        '
        'T_Code
        '
        Me.T_Code.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Code.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Code.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Code.Location = New System.Drawing.Point(14, 518)
        Me.T_Code.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Code.Name = "T_Code"
        Me.T_Code.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.T_Code.Size = New System.Drawing.Size(359, 26)
        Me.T_Code.TabIndex = 49
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(14, 498)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(229, 20)
        Me.Label1.TabIndex = 48
        Me.Label1.Text = "MAGNETIC CARD / CODE"
        '
        'BP_ThumpImp
        '
        Me.BP_ThumpImp.BackgroundImage = CType(resources.GetObject("BP_ThumpImp.BackgroundImage"), System.Drawing.Image)
        Me.BP_ThumpImp.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BP_ThumpImp.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.BP_ThumpImp.FlatAppearance.BorderSize = 0
        Me.BP_ThumpImp.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BP_ThumpImp.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BP_ThumpImp.ForeColor = System.Drawing.Color.White
        Me.BP_ThumpImp.Location = New System.Drawing.Point(446, 584)
        Me.BP_ThumpImp.Margin = New System.Windows.Forms.Padding(4)
        Me.BP_ThumpImp.Name = "BP_ThumpImp"
        Me.BP_ThumpImp.Size = New System.Drawing.Size(101, 96)
        Me.BP_ThumpImp.TabIndex = 1976
        Me.BP_ThumpImp.UseVisualStyleBackColor = True
        '
        'B_Save
        '
        Me.B_Save.BackColor = System.Drawing.Color.Gray
        Me.B_Save.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Save.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.B_Save.FlatAppearance.BorderSize = 0
        Me.B_Save.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Save.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Save.ForeColor = System.Drawing.Color.White
        Me.B_Save.Location = New System.Drawing.Point(15, 681)
        Me.B_Save.Margin = New System.Windows.Forms.Padding(4)
        Me.B_Save.Name = "B_Save"
        Me.B_Save.Size = New System.Drawing.Size(158, 58)
        Me.B_Save.TabIndex = 24
        Me.B_Save.Text = "SAVE"
        Me.B_Save.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.Gray
        Me.Button2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button2.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.Button2.FlatAppearance.BorderSize = 0
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button2.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.ForeColor = System.Drawing.Color.White
        Me.Button2.Location = New System.Drawing.Point(15, 755)
        Me.Button2.Margin = New System.Windows.Forms.Padding(4)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(158, 58)
        Me.Button2.TabIndex = 1977
        Me.Button2.Text = "CANCEL"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'L_Finger_Print
        '
        Me.L_Finger_Print.AutoSize = True
        Me.L_Finger_Print.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Finger_Print.ForeColor = System.Drawing.Color.Black
        Me.L_Finger_Print.Location = New System.Drawing.Point(442, 498)
        Me.L_Finger_Print.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.L_Finger_Print.Name = "L_Finger_Print"
        Me.L_Finger_Print.Size = New System.Drawing.Size(285, 20)
        Me.L_Finger_Print.TabIndex = 1978
        Me.L_Finger_Print.Text = "ADD FINGERPRINT PRESS HERE"
        '
        'P_Finger_Print
        '
        Me.P_Finger_Print.BackColor = System.Drawing.Color.White
        Me.P_Finger_Print.BackgroundImage = CType(resources.GetObject("P_Finger_Print.BackgroundImage"), System.Drawing.Image)
        Me.P_Finger_Print.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.P_Finger_Print.Location = New System.Drawing.Point(536, 540)
        Me.P_Finger_Print.Margin = New System.Windows.Forms.Padding(4)
        Me.P_Finger_Print.Name = "P_Finger_Print"
        Me.P_Finger_Print.Size = New System.Drawing.Size(111, 136)
        Me.P_Finger_Print.TabIndex = 1982
        Me.P_Finger_Print.TabStop = False
        Me.P_Finger_Print.Visible = False
        '
        'T_Annual_Leaves
        '
        Me.T_Annual_Leaves.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Annual_Leaves.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Annual_Leaves.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Annual_Leaves.Location = New System.Drawing.Point(14, 286)
        Me.T_Annual_Leaves.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Annual_Leaves.Name = "T_Annual_Leaves"
        Me.T_Annual_Leaves.Size = New System.Drawing.Size(164, 26)
        Me.T_Annual_Leaves.TabIndex = 12
        '
        'T_Overtime_Rate_Hour
        '
        Me.T_Overtime_Rate_Hour.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Overtime_Rate_Hour.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Overtime_Rate_Hour.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Overtime_Rate_Hour.Location = New System.Drawing.Point(805, 286)
        Me.T_Overtime_Rate_Hour.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Overtime_Rate_Hour.Name = "T_Overtime_Rate_Hour"
        Me.T_Overtime_Rate_Hour.Size = New System.Drawing.Size(219, 26)
        Me.T_Overtime_Rate_Hour.TabIndex = 17
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(14, 262)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(144, 20)
        Me.Label5.TabIndex = 1985
        Me.Label5.Text = "LEAVES / YEAR"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(800, 262)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(222, 20)
        Me.Label6.TabIndex = 1984
        Me.Label6.Text = "OVERTIME RATE / HOUR"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(14, 10)
        Me.Label7.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(150, 20)
        Me.Label7.TabIndex = 1988
        Me.Label7.Text = "CREATION DATE"
        '
        'DTP_Active_Date
        '
        Me.DTP_Active_Date.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTP_Active_Date.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.DTP_Active_Date.Location = New System.Drawing.Point(14, 38)
        Me.DTP_Active_Date.Margin = New System.Windows.Forms.Padding(5)
        Me.DTP_Active_Date.Name = "DTP_Active_Date"
        Me.DTP_Active_Date.Size = New System.Drawing.Size(164, 27)
        Me.DTP_Active_Date.TabIndex = 1987
        '
        'T_Emergency_Contact
        '
        Me.T_Emergency_Contact.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Emergency_Contact.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Emergency_Contact.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Emergency_Contact.Location = New System.Drawing.Point(14, 378)
        Me.T_Emergency_Contact.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Emergency_Contact.Multiline = True
        Me.T_Emergency_Contact.Name = "T_Emergency_Contact"
        Me.T_Emergency_Contact.Size = New System.Drawing.Size(359, 87)
        Me.T_Emergency_Contact.TabIndex = 20
        '
        'T_Phone_Number
        '
        Me.T_Phone_Number.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Phone_Number.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Phone_Number.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Phone_Number.Location = New System.Drawing.Point(393, 187)
        Me.T_Phone_Number.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Phone_Number.Name = "T_Phone_Number"
        Me.T_Phone_Number.Size = New System.Drawing.Size(169, 26)
        Me.T_Phone_Number.TabIndex = 9
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(14, 353)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(306, 20)
        Me.Label8.TabIndex = 1991
        Me.Label8.Text = "EMERGENCY CONTACT && DETAILS"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(393, 163)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(152, 20)
        Me.Label9.TabIndex = 1990
        Me.Label9.Text = "PHONE NUMBER"
        '
        'T_Remarks
        '
        Me.T_Remarks.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Remarks.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Remarks.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Remarks.Location = New System.Drawing.Point(393, 380)
        Me.T_Remarks.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Remarks.Multiline = True
        Me.T_Remarks.Name = "T_Remarks"
        Me.T_Remarks.Size = New System.Drawing.Size(384, 85)
        Me.T_Remarks.TabIndex = 21
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(393, 354)
        Me.Label10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(95, 20)
        Me.Label10.TabIndex = 1993
        Me.Label10.Text = "REMARKS"
        '
        'B_Update
        '
        Me.B_Update.BackColor = System.Drawing.Color.Gray
        Me.B_Update.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Update.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.B_Update.FlatAppearance.BorderSize = 0
        Me.B_Update.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Update.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Update.ForeColor = System.Drawing.Color.White
        Me.B_Update.Location = New System.Drawing.Point(219, 681)
        Me.B_Update.Margin = New System.Windows.Forms.Padding(4)
        Me.B_Update.Name = "B_Update"
        Me.B_Update.Size = New System.Drawing.Size(158, 58)
        Me.B_Update.TabIndex = 1995
        Me.B_Update.Text = "UPDATE"
        Me.B_Update.UseVisualStyleBackColor = True
        Me.B_Update.Visible = False
        '
        'B_Delete
        '
        Me.B_Delete.BackColor = System.Drawing.Color.Gray
        Me.B_Delete.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Delete.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.B_Delete.FlatAppearance.BorderSize = 0
        Me.B_Delete.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Delete.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Delete.ForeColor = System.Drawing.Color.White
        Me.B_Delete.Location = New System.Drawing.Point(219, 755)
        Me.B_Delete.Margin = New System.Windows.Forms.Padding(4)
        Me.B_Delete.Name = "B_Delete"
        Me.B_Delete.Size = New System.Drawing.Size(158, 58)
        Me.B_Delete.TabIndex = 1996
        Me.B_Delete.Text = "DELETE"
        Me.B_Delete.UseVisualStyleBackColor = True
        Me.B_Delete.Visible = False
        '
        'P_Image
        '
        Me.P_Image.Controls.Add(Me.BP_Capture_Image)
        Me.P_Image.Controls.Add(Me.BP_Upload_Image)
        Me.P_Image.Controls.Add(Me.PB_Gallery1)
        Me.P_Image.Location = New System.Drawing.Point(1453, 66)
        Me.P_Image.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.P_Image.Name = "P_Image"
        Me.P_Image.Size = New System.Drawing.Size(444, 162)
        Me.P_Image.TabIndex = 1997
        '
        'BP_Capture_Image
        '
        Me.BP_Capture_Image.BackgroundImage = My.Resources.Resources.camera_6726
        Me.BP_Capture_Image.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BP_Capture_Image.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.BP_Capture_Image.FlatAppearance.BorderSize = 0
        Me.BP_Capture_Image.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BP_Capture_Image.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BP_Capture_Image.ForeColor = System.Drawing.Color.Black
        Me.BP_Capture_Image.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BP_Capture_Image.Location = New System.Drawing.Point(356, 35)
        Me.BP_Capture_Image.Margin = New System.Windows.Forms.Padding(4)
        Me.BP_Capture_Image.Name = "BP_Capture_Image"
        Me.BP_Capture_Image.Size = New System.Drawing.Size(70, 72)
        Me.BP_Capture_Image.TabIndex = 18638
        Me.BP_Capture_Image.UseVisualStyleBackColor = True
        '
        'BP_Upload_Image
        '
        Me.BP_Upload_Image.BackgroundImage = My.Resources.Resources.upload_900
        Me.BP_Upload_Image.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BP_Upload_Image.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.BP_Upload_Image.FlatAppearance.BorderSize = 0
        Me.BP_Upload_Image.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BP_Upload_Image.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BP_Upload_Image.ForeColor = System.Drawing.Color.Black
        Me.BP_Upload_Image.Location = New System.Drawing.Point(245, 35)
        Me.BP_Upload_Image.Margin = New System.Windows.Forms.Padding(4)
        Me.BP_Upload_Image.Name = "BP_Upload_Image"
        Me.BP_Upload_Image.Size = New System.Drawing.Size(83, 72)
        Me.BP_Upload_Image.TabIndex = 18637
        Me.BP_Upload_Image.UseVisualStyleBackColor = True
        '
        'PB_Gallery1
        '
        Me.PB_Gallery1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PB_Gallery1.Location = New System.Drawing.Point(41, 4)
        Me.PB_Gallery1.Margin = New System.Windows.Forms.Padding(4)
        Me.PB_Gallery1.Name = "PB_Gallery1"
        Me.PB_Gallery1.Size = New System.Drawing.Size(166, 154)
        Me.PB_Gallery1.TabIndex = 1873
        Me.PB_Gallery1.TabStop = False
        '
        'T_Last_Name
        '
        Me.T_Last_Name.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Last_Name.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Last_Name.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Last_Name.Location = New System.Drawing.Point(204, 111)
        Me.T_Last_Name.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Last_Name.Name = "T_Last_Name"
        Me.T_Last_Name.Size = New System.Drawing.Size(169, 26)
        Me.T_Last_Name.TabIndex = 2
        '
        'T_First_Name
        '
        Me.T_First_Name.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_First_Name.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_First_Name.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_First_Name.Location = New System.Drawing.Point(14, 111)
        Me.T_First_Name.Margin = New System.Windows.Forms.Padding(4)
        Me.T_First_Name.Name = "T_First_Name"
        Me.T_First_Name.Size = New System.Drawing.Size(164, 26)
        Me.T_First_Name.TabIndex = 1
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(204, 90)
        Me.Label11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(112, 20)
        Me.Label11.TabIndex = 2001
        Me.Label11.Text = "LAST NAME"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(14, 87)
        Me.Label12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(117, 20)
        Me.Label12.TabIndex = 2000
        Me.Label12.Text = "FIRST NAME"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Location = New System.Drawing.Point(14, 163)
        Me.Label13.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(48, 20)
        Me.Label13.TabIndex = 2004
        Me.Label13.Text = "DOB"
        '
        'DTP_DOB
        '
        Me.DTP_DOB.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTP_DOB.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.DTP_DOB.Location = New System.Drawing.Point(14, 184)
        Me.DTP_DOB.Margin = New System.Windows.Forms.Padding(5)
        Me.DTP_DOB.Name = "DTP_DOB"
        Me.DTP_DOB.Size = New System.Drawing.Size(164, 27)
        Me.DTP_DOB.TabIndex = 7
        '
        'T_SSN
        '
        Me.T_SSN.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_SSN.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_SSN.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_SSN.Location = New System.Drawing.Point(204, 188)
        Me.T_SSN.Margin = New System.Windows.Forms.Padding(4)
        Me.T_SSN.Name = "T_SSN"
        Me.T_SSN.Size = New System.Drawing.Size(169, 26)
        Me.T_SSN.TabIndex = 8
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.Location = New System.Drawing.Point(204, 164)
        Me.Label14.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(44, 20)
        Me.Label14.TabIndex = 2006
        Me.Label14.Text = "SSN"
        '
        'T_Email
        '
        Me.T_Email.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Email.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Email.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Email.Location = New System.Drawing.Point(580, 188)
        Me.T_Email.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Email.Name = "T_Email"
        Me.T_Email.Size = New System.Drawing.Size(197, 26)
        Me.T_Email.TabIndex = 10
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Location = New System.Drawing.Point(576, 164)
        Me.Label15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(65, 20)
        Me.Label15.TabIndex = 2008
        Me.Label15.Text = "EMAIL"
        '
        'T_Basic_Salary
        '
        Me.T_Basic_Salary.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Basic_Salary.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Basic_Salary.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Basic_Salary.Location = New System.Drawing.Point(204, 287)
        Me.T_Basic_Salary.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Basic_Salary.Name = "T_Basic_Salary"
        Me.T_Basic_Salary.Size = New System.Drawing.Size(169, 26)
        Me.T_Basic_Salary.TabIndex = 13
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Black
        Me.Label16.Location = New System.Drawing.Point(204, 263)
        Me.Label16.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(141, 20)
        Me.Label16.TabIndex = 2010
        Me.Label16.Text = "BASIC SALARY"
        '
        'CB_Overtime
        '
        Me.CB_Overtime.BackColor = System.Drawing.Color.Gray
        Me.CB_Overtime.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CB_Overtime.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB_Overtime.ForeColor = System.Drawing.Color.White
        Me.CB_Overtime.Location = New System.Drawing.Point(805, 221)
        Me.CB_Overtime.Margin = New System.Windows.Forms.Padding(4)
        Me.CB_Overtime.Name = "CB_Overtime"
        Me.CB_Overtime.Size = New System.Drawing.Size(219, 29)
        Me.CB_Overtime.TabIndex = 16
        Me.CB_Overtime.Text = "OVERTIME"
        Me.CB_Overtime.UseVisualStyleBackColor = True
        '
        'T_Hours_Month
        '
        Me.T_Hours_Month.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Hours_Month.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Hours_Month.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Hours_Month.Location = New System.Drawing.Point(580, 287)
        Me.T_Hours_Month.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Hours_Month.Name = "T_Hours_Month"
        Me.T_Hours_Month.Size = New System.Drawing.Size(197, 26)
        Me.T_Hours_Month.TabIndex = 15
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Black
        Me.Label17.Location = New System.Drawing.Point(575, 263)
        Me.Label17.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(152, 20)
        Me.Label17.TabIndex = 2013
        Me.Label17.Text = "HOURS /MONTH"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.DG_Gallery)
        Me.Panel2.Controls.Add(Me.Label23)
        Me.Panel2.Controls.Add(Me.Label22)
        Me.Panel2.Controls.Add(Me.T_Description)
        Me.Panel2.Controls.Add(Me.Label21)
        Me.Panel2.Controls.Add(Me.B_Delete_Document)
        Me.Panel2.Controls.Add(Me.B_Upload_Document)
        Me.Panel2.Location = New System.Drawing.Point(735, 488)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(912, 376)
        Me.Panel2.TabIndex = 18639
        '
        'DG_Gallery
        '
        Me.DG_Gallery.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.ColumnHeader
        Me.DG_Gallery.BackgroundColor = System.Drawing.Color.White
        Me.DG_Gallery.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle23.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle23.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle23.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle23.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle23.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle23.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle23.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DG_Gallery.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle23
        Me.DG_Gallery.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG_Gallery.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1})
        DataGridViewCellStyle24.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle24.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle24.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle24.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle24.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle24.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle24.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DG_Gallery.DefaultCellStyle = DataGridViewCellStyle24
        Me.DG_Gallery.Location = New System.Drawing.Point(282, 5)
        Me.DG_Gallery.Margin = New System.Windows.Forms.Padding(4)
        Me.DG_Gallery.Name = "DG_Gallery"
        Me.DG_Gallery.RowHeadersVisible = False
        Me.DG_Gallery.RowHeadersWidth = 51
        Me.DG_Gallery.RowTemplate.Height = 45
        Me.DG_Gallery.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DG_Gallery.Size = New System.Drawing.Size(626, 366)
        Me.DG_Gallery.TabIndex = 18695
        '
        'Column1
        '
        Me.Column1.HeaderText = ""
        Me.Column1.MinimumWidth = 6
        Me.Column1.Name = "Column1"
        Me.Column1.Text = "SELECT"
        Me.Column1.UseColumnTextForButtonValue = True
        Me.Column1.Width = 25
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Gotham Bold", 8.2!)
        Me.Label23.ForeColor = System.Drawing.Color.Black
        Me.Label23.Location = New System.Drawing.Point(4, 305)
        Me.Label23.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(239, 17)
        Me.Label23.TabIndex = 18694
        Me.Label23.Text = "* DOUBLE CLICK ROW TO OPEN"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Gotham Bold", 8.2!)
        Me.Label22.ForeColor = System.Drawing.Color.Black
        Me.Label22.Location = New System.Drawing.Point(4, 280)
        Me.Label22.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(187, 17)
        Me.Label22.TabIndex = 18692
        Me.Label22.Text = "* CLICK ROW TO SELECT"
        '
        'T_Description
        '
        Me.T_Description.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Description.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Description.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Description.Location = New System.Drawing.Point(6, 40)
        Me.T_Description.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Description.Multiline = True
        Me.T_Description.Name = "T_Description"
        Me.T_Description.Size = New System.Drawing.Size(250, 59)
        Me.T_Description.TabIndex = 23
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.Black
        Me.Label21.Location = New System.Drawing.Point(11, 16)
        Me.Label21.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(174, 20)
        Me.Label21.TabIndex = 18692
        Me.Label21.Text = "FILE DESCRIPTION"
        '
        'B_Delete_Document
        '
        Me.B_Delete_Document.BackColor = System.Drawing.Color.Gray
        Me.B_Delete_Document.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Delete_Document.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.B_Delete_Document.FlatAppearance.BorderSize = 0
        Me.B_Delete_Document.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Delete_Document.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Delete_Document.ForeColor = System.Drawing.Color.White
        Me.B_Delete_Document.Location = New System.Drawing.Point(17, 202)
        Me.B_Delete_Document.Margin = New System.Windows.Forms.Padding(4)
        Me.B_Delete_Document.Name = "B_Delete_Document"
        Me.B_Delete_Document.Size = New System.Drawing.Size(158, 58)
        Me.B_Delete_Document.TabIndex = 18641
        Me.B_Delete_Document.Text = "DELETE"
        Me.B_Delete_Document.UseVisualStyleBackColor = True
        Me.B_Delete_Document.Visible = False
        '
        'B_Upload_Document
        '
        Me.B_Upload_Document.BackColor = System.Drawing.Color.Gray
        Me.B_Upload_Document.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Upload_Document.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.B_Upload_Document.FlatAppearance.BorderSize = 0
        Me.B_Upload_Document.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Upload_Document.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Upload_Document.ForeColor = System.Drawing.Color.White
        Me.B_Upload_Document.Location = New System.Drawing.Point(17, 120)
        Me.B_Upload_Document.Margin = New System.Windows.Forms.Padding(4)
        Me.B_Upload_Document.Name = "B_Upload_Document"
        Me.B_Upload_Document.Size = New System.Drawing.Size(158, 58)
        Me.B_Upload_Document.TabIndex = 18640
        Me.B_Upload_Document.Text = "UPLOAD"
        Me.B_Upload_Document.UseVisualStyleBackColor = True
        '
        'T_Job_Title
        '
        Me.T_Job_Title.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Job_Title.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Job_Title.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Job_Title.Location = New System.Drawing.Point(805, 187)
        Me.T_Job_Title.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Job_Title.Name = "T_Job_Title"
        Me.T_Job_Title.Size = New System.Drawing.Size(616, 26)
        Me.T_Job_Title.TabIndex = 11
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.Black
        Me.Label18.Location = New System.Drawing.Point(806, 166)
        Me.Label18.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(100, 20)
        Me.Label18.TabIndex = 18640
        Me.Label18.Text = "JOB TITLE"
        '
        'BP_Load_Client
        '
        Me.BP_Load_Client.BackgroundImage = My.Resources.Resources.search_2906
        Me.BP_Load_Client.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BP_Load_Client.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BP_Load_Client.FlatAppearance.BorderSize = 0
        Me.BP_Load_Client.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BP_Load_Client.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BP_Load_Client.ForeColor = System.Drawing.Color.Black
        Me.BP_Load_Client.Location = New System.Drawing.Point(1342, 66)
        Me.BP_Load_Client.Margin = New System.Windows.Forms.Padding(4)
        Me.BP_Load_Client.Name = "BP_Load_Client"
        Me.BP_Load_Client.Size = New System.Drawing.Size(51, 36)
        Me.BP_Load_Client.TabIndex = 19
        Me.BP_Load_Client.UseVisualStyleBackColor = True
        '
        'T_Account_Name
        '
        Me.T_Account_Name.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Account_Name.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Account_Name.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Account_Name.ForeColor = System.Drawing.Color.Black
        Me.T_Account_Name.Location = New System.Drawing.Point(1052, 110)
        Me.T_Account_Name.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Account_Name.Name = "T_Account_Name"
        Me.T_Account_Name.ReadOnly = True
        Me.T_Account_Name.Size = New System.Drawing.Size(369, 28)
        Me.T_Account_Name.TabIndex = 18641
        Me.T_Account_Name.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.Black
        Me.Label19.Location = New System.Drawing.Point(1058, 84)
        Me.Label19.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(259, 20)
        Me.Label19.TabIndex = 18643
        Me.Label19.Text = "LINK TO EXPENSE ACCOUNT"
        '
        'T_Rate_Hour
        '
        Me.T_Rate_Hour.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Rate_Hour.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Rate_Hour.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Rate_Hour.Location = New System.Drawing.Point(393, 287)
        Me.T_Rate_Hour.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Rate_Hour.Name = "T_Rate_Hour"
        Me.T_Rate_Hour.Size = New System.Drawing.Size(169, 26)
        Me.T_Rate_Hour.TabIndex = 14
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.Black
        Me.Label20.Location = New System.Drawing.Point(393, 263)
        Me.Label20.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(125, 20)
        Me.Label20.TabIndex = 18645
        Me.Label20.Text = "RATE / HOUR"
        '
        'L_Warehouse
        '
        Me.L_Warehouse.AutoSize = True
        Me.L_Warehouse.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Warehouse.ForeColor = System.Drawing.Color.Black
        Me.L_Warehouse.Location = New System.Drawing.Point(1057, 262)
        Me.L_Warehouse.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.L_Warehouse.Name = "L_Warehouse"
        Me.L_Warehouse.Size = New System.Drawing.Size(124, 20)
        Me.L_Warehouse.TabIndex = 18690
        Me.L_Warehouse.Text = "WAREHOUSE"
        '
        'CB_Warehouse
        '
        Me.CB_Warehouse.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.CB_Warehouse.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Warehouse.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Warehouse.ForeColor = System.Drawing.Color.Black
        Me.CB_Warehouse.FormattingEnabled = True
        Me.CB_Warehouse.Location = New System.Drawing.Point(1052, 287)
        Me.CB_Warehouse.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.CB_Warehouse.Name = "CB_Warehouse"
        Me.CB_Warehouse.Size = New System.Drawing.Size(231, 28)
        Me.CB_Warehouse.TabIndex = 6
        '
        'CB_Generate_Salary
        '
        Me.CB_Generate_Salary.BackColor = System.Drawing.Color.Gray
        Me.CB_Generate_Salary.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CB_Generate_Salary.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB_Generate_Salary.ForeColor = System.Drawing.Color.White
        Me.CB_Generate_Salary.Location = New System.Drawing.Point(1062, 51)
        Me.CB_Generate_Salary.Margin = New System.Windows.Forms.Padding(4)
        Me.CB_Generate_Salary.Name = "CB_Generate_Salary"
        Me.CB_Generate_Salary.Size = New System.Drawing.Size(221, 29)
        Me.CB_Generate_Salary.TabIndex = 18
        Me.CB_Generate_Salary.Text = "GENERATE SALARY"
        Me.CB_Generate_Salary.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox1.Location = New System.Drawing.Point(803, 328)
        Me.PictureBox1.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(256, 154)
        Me.PictureBox1.TabIndex = 18639
        Me.PictureBox1.TabStop = False
        '
        'DG_Warehouse
        '
        Me.DG_Warehouse.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.ColumnHeader
        Me.DG_Warehouse.BackgroundColor = System.Drawing.Color.White
        Me.DG_Warehouse.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle59.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle59.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle59.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle59.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle59.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle59.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle59.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DG_Warehouse.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle59
        Me.DG_Warehouse.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG_Warehouse.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewButtonColumn1})
        DataGridViewCellStyle60.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle60.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle60.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle60.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle60.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle60.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle60.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DG_Warehouse.DefaultCellStyle = DataGridViewCellStyle60
        Me.DG_Warehouse.Location = New System.Drawing.Point(1453, 253)
        Me.DG_Warehouse.Margin = New System.Windows.Forms.Padding(4)
        Me.DG_Warehouse.Name = "DG_Warehouse"
        Me.DG_Warehouse.RowHeadersVisible = False
        Me.DG_Warehouse.RowHeadersWidth = 51
        Me.DG_Warehouse.RowTemplate.Height = 45
        Me.DG_Warehouse.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DG_Warehouse.Size = New System.Drawing.Size(444, 229)
        Me.DG_Warehouse.TabIndex = 18696
        '
        'DataGridViewButtonColumn1
        '
        Me.DataGridViewButtonColumn1.HeaderText = ""
        Me.DataGridViewButtonColumn1.MinimumWidth = 6
        Me.DataGridViewButtonColumn1.Name = "DataGridViewButtonColumn1"
        Me.DataGridViewButtonColumn1.Text = "DELETE"
        Me.DataGridViewButtonColumn1.UseColumnTextForButtonValue = True
        Me.DataGridViewButtonColumn1.Width = 25
        '
        'B_Add_Warehouse
        '
        Me.B_Add_Warehouse.BackColor = System.Drawing.Color.Gray
        Me.B_Add_Warehouse.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Add_Warehouse.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.B_Add_Warehouse.FlatAppearance.BorderSize = 0
        Me.B_Add_Warehouse.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Add_Warehouse.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Add_Warehouse.ForeColor = System.Drawing.Color.White
        Me.B_Add_Warehouse.Location = New System.Drawing.Point(1306, 257)
        Me.B_Add_Warehouse.Margin = New System.Windows.Forms.Padding(4)
        Me.B_Add_Warehouse.Name = "B_Add_Warehouse"
        Me.B_Add_Warehouse.Size = New System.Drawing.Size(115, 58)
        Me.B_Add_Warehouse.TabIndex = 18697
        Me.B_Add_Warehouse.Text = "ADD"
        Me.B_Add_Warehouse.UseVisualStyleBackColor = True
        '
        'Frm_New_User
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(120.0!, 120.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1924, 862)
        Me.ControlBox = False
        Me.Controls.Add(Me.B_Add_Warehouse)
        Me.Controls.Add(Me.DG_Warehouse)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.CB_Generate_Salary)
        Me.Controls.Add(Me.L_Warehouse)
        Me.Controls.Add(Me.CB_Warehouse)
        Me.Controls.Add(Me.T_Rate_Hour)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.T_Access_Right)
        Me.Controls.Add(Me.BP_Load_Client)
        Me.Controls.Add(Me.T_Account_Name)
        Me.Controls.Add(Me.T_Job_Title)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.T_Hours_Month)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.CB_Overtime)
        Me.Controls.Add(Me.T_Basic_Salary)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.T_Email)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.T_SSN)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.DTP_DOB)
        Me.Controls.Add(Me.T_Last_Name)
        Me.Controls.Add(Me.T_First_Name)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.P_Image)
        Me.Controls.Add(Me.B_Delete)
        Me.Controls.Add(Me.B_Update)
        Me.Controls.Add(Me.T_Remarks)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.T_Emergency_Contact)
        Me.Controls.Add(Me.T_Phone_Number)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.DTP_Active_Date)
        Me.Controls.Add(Me.T_Annual_Leaves)
        Me.Controls.Add(Me.T_Overtime_Rate_Hour)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.P_Finger_Print)
        Me.Controls.Add(Me.L_Finger_Print)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.BP_ThumpImp)
        Me.Controls.Add(Me.B_Save)
        Me.Controls.Add(Me.T_Code)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.CB_Access_Right)
        Me.Controls.Add(Me.DG1)
        Me.Controls.Add(Me.T_Password)
        Me.Controls.Add(Me.T_User)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "Frm_New_User"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "New User / Employee"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.DG1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.P_Finger_Print, System.ComponentModel.ISupportInitialize).EndInit()
        Me.P_Image.ResumeLayout(False)
        CType(Me.PB_Gallery1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.DG_Gallery, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DG_Warehouse, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents T_Password As TextBox
    Friend WithEvents T_User As TextBox
    Friend WithEvents Panel1 As Panel
    Friend WithEvents Label4 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents CB_Access_Right As ComboBox
    Friend WithEvents T_Access_Right As TextBox
    Friend WithEvents L_User_Exist As Label
    Friend WithEvents DG1 As DataGridView
    Friend WithEvents T_Code As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents BP_ThumpImp As Button
    Friend WithEvents B_Save As Button
    Friend WithEvents Button2 As Button
    Friend WithEvents L_Finger_Print As Label
    Friend WithEvents P_Finger_Print As PictureBox
    Friend WithEvents T_Annual_Leaves As TextBox
    Friend WithEvents T_Overtime_Rate_Hour As TextBox
    Friend WithEvents Label5 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents DTP_Active_Date As DateTimePicker
    Friend WithEvents T_Emergency_Contact As TextBox
    Friend WithEvents T_Phone_Number As TextBox
    Friend WithEvents Label8 As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents T_Remarks As TextBox
    Friend WithEvents Label10 As Label
    Friend WithEvents B_Update As Button
    Friend WithEvents B_Delete As Button
    Friend WithEvents P_Image As Panel
    Friend WithEvents BP_Capture_Image As Button
    Friend WithEvents BP_Upload_Image As Button
    Friend WithEvents PB_Gallery1 As PictureBox
    Friend WithEvents T_Last_Name As TextBox
    Friend WithEvents T_First_Name As TextBox
    Friend WithEvents Label11 As Label
    Friend WithEvents Label12 As Label
    Friend WithEvents Label13 As Label
    Friend WithEvents DTP_DOB As DateTimePicker
    Friend WithEvents T_SSN As TextBox
    Friend WithEvents Label14 As Label
    Friend WithEvents T_Email As TextBox
    Friend WithEvents Label15 As Label
    Friend WithEvents T_Basic_Salary As TextBox
    Friend WithEvents Label16 As Label
    Friend WithEvents CB_Overtime As CheckBox
    Friend WithEvents T_Hours_Month As TextBox
    Friend WithEvents Label17 As Label
    Friend WithEvents Panel2 As Panel
    Friend WithEvents B_Delete_Document As Button
    Friend WithEvents B_Upload_Document As Button
    Friend WithEvents T_Job_Title As TextBox
    Friend WithEvents Label18 As Label
    Friend WithEvents BP_Load_Client As Button
    Friend WithEvents T_Account_Name As TextBox
    Friend WithEvents Label19 As Label
    Friend WithEvents T_Rate_Hour As TextBox
    Friend WithEvents Label20 As Label
    Friend WithEvents L_Warehouse As Label
    Friend WithEvents CB_Warehouse As ComboBox
    Friend WithEvents T_Description As TextBox
    Friend WithEvents Label21 As Label
    Friend WithEvents Label23 As Label
    Friend WithEvents Label22 As Label
    Friend WithEvents CB_Generate_Salary As CheckBox
    Friend WithEvents DG_Gallery As DataGridView
    Friend WithEvents Column1 As DataGridViewButtonColumn
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents DG_Warehouse As DataGridView
    Friend WithEvents B_Add_Warehouse As Button
    Friend WithEvents DataGridViewButtonColumn1 As DataGridViewButtonColumn
End Class
