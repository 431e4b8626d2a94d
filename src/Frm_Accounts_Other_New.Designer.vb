<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Accounts_Other_New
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Accounts_Other_New))
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.DG = New System.Windows.Forms.DataGridView()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.T_Phone = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.T_Address = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.T_EMAIL = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.T_Mobile = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.T_MOF = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.T_Remarks = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.DTP_Active_Date = New System.Windows.Forms.DateTimePicker()
        Me.L_Supplier_ID = New System.Windows.Forms.Label()
        Me.T_S_ID = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.T_Name = New System.Windows.Forms.TextBox()
        Me.B_Close = New System.Windows.Forms.Button()
        Me.B_Update = New System.Windows.Forms.Button()
        Me.B_Delete = New System.Windows.Forms.Button()
        Me.B_Save = New System.Windows.Forms.Button()
        Me.P_Currency = New System.Windows.Forms.Panel()
        Me.RB_Primary = New System.Windows.Forms.RadioButton()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        CType(Me.DG, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.P_Currency.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Red
        Me.Label9.Location = New System.Drawing.Point(770, 121)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(16, 20)
        Me.Label9.TabIndex = 1919
        Me.Label9.Text = "*"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label13.Location = New System.Drawing.Point(886, 391)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(201, 20)
        Me.Label13.TabIndex = 1918
        Me.Label13.Text = "* MANDATORY FIELDS"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Red
        Me.Label4.Location = New System.Drawing.Point(358, 118)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(16, 20)
        Me.Label4.TabIndex = 1917
        Me.Label4.Text = "*"
        '
        'DG
        '
        Me.DG.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG.Location = New System.Drawing.Point(811, 293)
        Me.DG.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.DG.Name = "DG"
        Me.DG.RowHeadersWidth = 51
        Me.DG.Size = New System.Drawing.Size(51, 65)
        Me.DG.TabIndex = 1916
        Me.DG.Visible = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(11, 172)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(188, 20)
        Me.Label2.TabIndex = 1915
        Me.Label2.Text = "PHONE (PERSONAL)"
        '
        'T_Phone
        '
        Me.T_Phone.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Phone.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Phone.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Phone.ForeColor = System.Drawing.Color.Black
        Me.T_Phone.Location = New System.Drawing.Point(11, 196)
        Me.T_Phone.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Phone.Name = "T_Phone"
        Me.T_Phone.Size = New System.Drawing.Size(332, 26)
        Me.T_Phone.TabIndex = 1896
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(418, 257)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(93, 20)
        Me.Label8.TabIndex = 1914
        Me.Label8.Text = "ADDRESS"
        '
        'T_Address
        '
        Me.T_Address.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Address.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Address.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Address.ForeColor = System.Drawing.Color.Black
        Me.T_Address.Location = New System.Drawing.Point(418, 281)
        Me.T_Address.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Address.Multiline = True
        Me.T_Address.Name = "T_Address"
        Me.T_Address.Size = New System.Drawing.Size(332, 54)
        Me.T_Address.TabIndex = 1899
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(11, 257)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(65, 20)
        Me.Label6.TabIndex = 1913
        Me.Label6.Text = "EMAIL"
        '
        'T_EMAIL
        '
        Me.T_EMAIL.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_EMAIL.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_EMAIL.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_EMAIL.ForeColor = System.Drawing.Color.Black
        Me.T_EMAIL.Location = New System.Drawing.Point(11, 281)
        Me.T_EMAIL.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_EMAIL.Name = "T_EMAIL"
        Me.T_EMAIL.Size = New System.Drawing.Size(332, 26)
        Me.T_EMAIL.TabIndex = 1898
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(418, 91)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(152, 20)
        Me.Label5.TabIndex = 1912
        Me.Label5.Text = "PHONE NUMBER"
        '
        'T_Mobile
        '
        Me.T_Mobile.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Mobile.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Mobile.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Mobile.ForeColor = System.Drawing.Color.Black
        Me.T_Mobile.Location = New System.Drawing.Point(418, 118)
        Me.T_Mobile.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Mobile.Name = "T_Mobile"
        Me.T_Mobile.Size = New System.Drawing.Size(332, 26)
        Me.T_Mobile.TabIndex = 1895
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(418, 174)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(61, 20)
        Me.Label3.TabIndex = 1911
        Me.Label3.Text = "MOF#"
        '
        'T_MOF
        '
        Me.T_MOF.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_MOF.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_MOF.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_MOF.ForeColor = System.Drawing.Color.Black
        Me.T_MOF.Location = New System.Drawing.Point(418, 196)
        Me.T_MOF.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_MOF.Name = "T_MOF"
        Me.T_MOF.Size = New System.Drawing.Size(332, 26)
        Me.T_MOF.TabIndex = 1897
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(11, 364)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(95, 20)
        Me.Label10.TabIndex = 1910
        Me.Label10.Text = "REMARKS"
        '
        'T_Remarks
        '
        Me.T_Remarks.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Remarks.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Remarks.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Remarks.ForeColor = System.Drawing.Color.Black
        Me.T_Remarks.Location = New System.Drawing.Point(11, 388)
        Me.T_Remarks.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Remarks.Multiline = True
        Me.T_Remarks.Name = "T_Remarks"
        Me.T_Remarks.Size = New System.Drawing.Size(739, 54)
        Me.T_Remarks.TabIndex = 1900
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Black
        Me.Label17.Location = New System.Drawing.Point(418, 9)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(125, 20)
        Me.Label17.TabIndex = 1907
        Me.Label17.Text = "ACTIVE DATE"
        '
        'DTP_Active_Date
        '
        Me.DTP_Active_Date.CalendarForeColor = System.Drawing.Color.Navy
        Me.DTP_Active_Date.CalendarTitleForeColor = System.Drawing.Color.Navy
        Me.DTP_Active_Date.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTP_Active_Date.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTP_Active_Date.Location = New System.Drawing.Point(418, 34)
        Me.DTP_Active_Date.Margin = New System.Windows.Forms.Padding(6, 5, 6, 5)
        Me.DTP_Active_Date.Name = "DTP_Active_Date"
        Me.DTP_Active_Date.Size = New System.Drawing.Size(327, 26)
        Me.DTP_Active_Date.TabIndex = 1908
        '
        'L_Supplier_ID
        '
        Me.L_Supplier_ID.AutoSize = True
        Me.L_Supplier_ID.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Supplier_ID.ForeColor = System.Drawing.Color.Black
        Me.L_Supplier_ID.Location = New System.Drawing.Point(11, 9)
        Me.L_Supplier_ID.Name = "L_Supplier_ID"
        Me.L_Supplier_ID.Size = New System.Drawing.Size(122, 20)
        Me.L_Supplier_ID.TabIndex = 1906
        Me.L_Supplier_ID.Text = "ACCOUNT ID"
        '
        'T_S_ID
        '
        Me.T_S_ID.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_S_ID.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_S_ID.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_S_ID.ForeColor = System.Drawing.Color.Black
        Me.T_S_ID.Location = New System.Drawing.Point(11, 34)
        Me.T_S_ID.Margin = New System.Windows.Forms.Padding(6, 5, 6, 5)
        Me.T_S_ID.Name = "T_S_ID"
        Me.T_S_ID.Size = New System.Drawing.Size(329, 26)
        Me.T_S_ID.TabIndex = 1909
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(11, 87)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(61, 20)
        Me.Label1.TabIndex = 1905
        Me.Label1.Text = "NAME"
        '
        'T_Name
        '
        Me.T_Name.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Name.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Name.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Name.ForeColor = System.Drawing.Color.Black
        Me.T_Name.Location = New System.Drawing.Point(11, 110)
        Me.T_Name.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Name.Name = "T_Name"
        Me.T_Name.Size = New System.Drawing.Size(332, 26)
        Me.T_Name.TabIndex = 1893
        '
        'B_Close
        '
        Me.B_Close.BackColor = System.Drawing.Color.Gray
        Me.B_Close.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Close.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Close.FlatAppearance.BorderSize = 0
        Me.B_Close.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Close.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Close.ForeColor = System.Drawing.Color.White
        Me.B_Close.Location = New System.Drawing.Point(881, 564)
        Me.B_Close.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.B_Close.Name = "B_Close"
        Me.B_Close.Size = New System.Drawing.Size(185, 66)
        Me.B_Close.TabIndex = 18646
        Me.B_Close.Text = "CLOSE"
        Me.B_Close.UseVisualStyleBackColor = False
        '
        'B_Update
        '
        Me.B_Update.BackColor = System.Drawing.Color.Gray
        Me.B_Update.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Update.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Update.FlatAppearance.BorderSize = 0
        Me.B_Update.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Update.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Update.ForeColor = System.Drawing.Color.White
        Me.B_Update.Location = New System.Drawing.Point(362, 564)
        Me.B_Update.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.B_Update.Name = "B_Update"
        Me.B_Update.Size = New System.Drawing.Size(185, 66)
        Me.B_Update.TabIndex = 18645
        Me.B_Update.Text = "UPDATE"
        Me.B_Update.UseVisualStyleBackColor = False
        '
        'B_Delete
        '
        Me.B_Delete.BackColor = System.Drawing.Color.Gray
        Me.B_Delete.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Delete.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Delete.FlatAppearance.BorderSize = 0
        Me.B_Delete.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Delete.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Delete.ForeColor = System.Drawing.Color.White
        Me.B_Delete.Location = New System.Drawing.Point(566, 564)
        Me.B_Delete.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.B_Delete.Name = "B_Delete"
        Me.B_Delete.Size = New System.Drawing.Size(185, 66)
        Me.B_Delete.TabIndex = 18644
        Me.B_Delete.Text = "DELETE"
        Me.B_Delete.UseVisualStyleBackColor = False
        '
        'B_Save
        '
        Me.B_Save.BackColor = System.Drawing.Color.Gray
        Me.B_Save.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Save.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Save.FlatAppearance.BorderSize = 0
        Me.B_Save.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Save.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Save.ForeColor = System.Drawing.Color.White
        Me.B_Save.Location = New System.Drawing.Point(11, 564)
        Me.B_Save.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.B_Save.Name = "B_Save"
        Me.B_Save.Size = New System.Drawing.Size(185, 66)
        Me.B_Save.TabIndex = 18643
        Me.B_Save.Text = "SAVE"
        Me.B_Save.UseVisualStyleBackColor = False
        '
        'P_Currency
        '
        Me.P_Currency.Controls.Add(Me.RB_Primary)
        Me.P_Currency.Controls.Add(Me.RadioButton2)
        Me.P_Currency.Location = New System.Drawing.Point(881, 38)
        Me.P_Currency.Name = "P_Currency"
        Me.P_Currency.Size = New System.Drawing.Size(350, 100)
        Me.P_Currency.TabIndex = 18699
        '
        'RB_Primary
        '
        Me.RB_Primary.AutoSize = True
        Me.RB_Primary.Checked = True
        Me.RB_Primary.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RB_Primary.Location = New System.Drawing.Point(9, 18)
        Me.RB_Primary.Name = "RB_Primary"
        Me.RB_Primary.Size = New System.Drawing.Size(215, 24)
        Me.RB_Primary.TabIndex = 18696
        Me.RB_Primary.TabStop = True
        Me.RB_Primary.Text = "PRIMARY CURRENCY"
        Me.RB_Primary.UseVisualStyleBackColor = True
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton2.Location = New System.Drawing.Point(9, 58)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(245, 24)
        Me.RadioButton2.TabIndex = 18697
        Me.RadioButton2.Text = "SECONDARY CURRENCY"
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'Frm_Accounts_Other_New
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1251, 679)
        Me.Controls.Add(Me.P_Currency)
        Me.Controls.Add(Me.B_Close)
        Me.Controls.Add(Me.B_Update)
        Me.Controls.Add(Me.B_Delete)
        Me.Controls.Add(Me.B_Save)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.DG)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.T_Phone)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.T_Address)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.T_EMAIL)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.T_Mobile)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.T_MOF)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.T_Remarks)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.DTP_Active_Date)
        Me.Controls.Add(Me.L_Supplier_ID)
        Me.Controls.Add(Me.T_S_ID)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.T_Name)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "Frm_Accounts_Other_New"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Accounts Other New"
        CType(Me.DG, System.ComponentModel.ISupportInitialize).EndInit()
        Me.P_Currency.ResumeLayout(False)
        Me.P_Currency.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label9 As Label
    Friend WithEvents Label13 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents DG As DataGridView
    Friend WithEvents Label2 As Label
    Friend WithEvents T_Phone As TextBox
    Friend WithEvents Label8 As Label
    Friend WithEvents T_Address As TextBox
    Friend WithEvents Label6 As Label
    Friend WithEvents T_EMAIL As TextBox
    Friend WithEvents Label5 As Label
    Friend WithEvents T_Mobile As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents T_MOF As TextBox
    Friend WithEvents Label10 As Label
    Friend WithEvents T_Remarks As TextBox
    Friend WithEvents Label17 As Label
    Friend WithEvents DTP_Active_Date As DateTimePicker
    Friend WithEvents L_Supplier_ID As Label
    Friend WithEvents T_S_ID As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents T_Name As TextBox
    Friend WithEvents B_Close As Button
    Friend WithEvents B_Update As Button
    Friend WithEvents B_Delete As Button
    Friend WithEvents B_Save As Button
    Friend WithEvents P_Currency As Panel
    Friend WithEvents RB_Primary As RadioButton
    Friend WithEvents RadioButton2 As RadioButton
End Class
