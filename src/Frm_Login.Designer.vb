<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class Frm_Login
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Login))
        Me.t_password = New System.Windows.Forms.TextBox()
        Me.L_Invalid = New System.Windows.Forms.Label()
        Me.DG1 = New System.Windows.Forms.DataGridView()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Button13 = New System.Windows.Forms.Button()
        Me.Button11 = New System.Windows.Forms.Button()
        Me.Button12 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.T_USER = New System.Windows.Forms.ComboBox()
        Me.DG_DROP = New System.Windows.Forms.DataGridView()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.T_Code = New System.Windows.Forms.TextBox()
        Me.L_SyriLix = New System.Windows.Forms.PictureBox()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.B_OK = New System.Windows.Forms.Button()
        Me.BP_Facial = New System.Windows.Forms.Button()
        CType(Me.DG1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DG_DROP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.L_SyriLix, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        't_password
        '
        Me.t_password.BackColor = System.Drawing.Color.WhiteSmoke
        Me.t_password.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.t_password.Font = New System.Drawing.Font("Arial Narrow", 9.8!)
        Me.t_password.ForeColor = System.Drawing.Color.Black
        Me.t_password.Location = New System.Drawing.Point(423, 60)
        Me.t_password.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.t_password.Name = "t_password"
        Me.t_password.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.t_password.Size = New System.Drawing.Size(203, 26)
        Me.t_password.TabIndex = 13
        '
        'L_Invalid
        '
        Me.L_Invalid.AutoSize = True
        Me.L_Invalid.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Invalid.ForeColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.L_Invalid.Location = New System.Drawing.Point(401, 159)
        Me.L_Invalid.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.L_Invalid.Name = "L_Invalid"
        Me.L_Invalid.Size = New System.Drawing.Size(217, 17)
        Me.L_Invalid.TabIndex = 8
        Me.L_Invalid.Text = "Invalid User Name Or Password"
        Me.L_Invalid.Visible = False
        '
        'DG1
        '
        Me.DG1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG1.Location = New System.Drawing.Point(1271, 27)
        Me.DG1.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.DG1.Name = "DG1"
        Me.DG1.RowHeadersWidth = 51
        Me.DG1.Size = New System.Drawing.Size(53, 65)
        Me.DG1.TabIndex = 6
        Me.DG1.Visible = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Arial Narrow", 9.8!)
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(327, 13)
        Me.Label2.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(83, 22)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "User Name"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Arial Narrow", 9.8!)
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(327, 60)
        Me.Label3.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(71, 22)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "Password"
        '
        'Timer1
        '
        Me.Timer1.Interval = 800
        '
        'Button13
        '
        Me.Button13.BackColor = System.Drawing.Color.Gray
        Me.Button13.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.Button13.FlatAppearance.BorderSize = 4
        Me.Button13.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button13.Font = New System.Drawing.Font("Gotham Bold", 13.8!)
        Me.Button13.ForeColor = System.Drawing.Color.White
        Me.Button13.Location = New System.Drawing.Point(1237, 196)
        Me.Button13.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(197, 68)
        Me.Button13.TabIndex = 126
        Me.Button13.Text = "CLEAR"
        Me.Button13.UseVisualStyleBackColor = False
        '
        'Button11
        '
        Me.Button11.BackColor = System.Drawing.Color.Gray
        Me.Button11.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.Button11.FlatAppearance.BorderSize = 4
        Me.Button11.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button11.Font = New System.Drawing.Font("Gotham Bold", 13.8!)
        Me.Button11.ForeColor = System.Drawing.Color.White
        Me.Button11.Location = New System.Drawing.Point(1125, 200)
        Me.Button11.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(85, 63)
        Me.Button11.TabIndex = 125
        Me.Button11.Text = "0"
        Me.Button11.UseVisualStyleBackColor = False
        '
        'Button12
        '
        Me.Button12.BackColor = System.Drawing.Color.Gray
        Me.Button12.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.Button12.FlatAppearance.BorderSize = 4
        Me.Button12.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button12.Font = New System.Drawing.Font("Gotham Bold", 13.8!)
        Me.Button12.ForeColor = System.Drawing.Color.White
        Me.Button12.Location = New System.Drawing.Point(1015, 200)
        Me.Button12.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(85, 63)
        Me.Button12.TabIndex = 124
        Me.Button12.Text = "9"
        Me.Button12.UseVisualStyleBackColor = False
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.Gray
        Me.Button2.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.Button2.FlatAppearance.BorderSize = 4
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button2.Font = New System.Drawing.Font("Gotham Bold", 13.8!)
        Me.Button2.ForeColor = System.Drawing.Color.White
        Me.Button2.Location = New System.Drawing.Point(1343, 111)
        Me.Button2.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(85, 63)
        Me.Button2.TabIndex = 123
        Me.Button2.Text = "8"
        Me.Button2.UseVisualStyleBackColor = False
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.Color.Gray
        Me.Button3.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.Button3.FlatAppearance.BorderSize = 4
        Me.Button3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button3.Font = New System.Drawing.Font("Gotham Bold", 13.8!)
        Me.Button3.ForeColor = System.Drawing.Color.White
        Me.Button3.Location = New System.Drawing.Point(1237, 113)
        Me.Button3.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(85, 63)
        Me.Button3.TabIndex = 122
        Me.Button3.Text = "7"
        Me.Button3.UseVisualStyleBackColor = False
        '
        'Button7
        '
        Me.Button7.BackColor = System.Drawing.Color.Gray
        Me.Button7.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.Button7.FlatAppearance.BorderSize = 4
        Me.Button7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button7.Font = New System.Drawing.Font("Gotham Bold", 13.8!)
        Me.Button7.ForeColor = System.Drawing.Color.White
        Me.Button7.Location = New System.Drawing.Point(1125, 113)
        Me.Button7.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(85, 63)
        Me.Button7.TabIndex = 121
        Me.Button7.Text = "6"
        Me.Button7.UseVisualStyleBackColor = False
        '
        'Button8
        '
        Me.Button8.BackColor = System.Drawing.Color.Gray
        Me.Button8.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.Button8.FlatAppearance.BorderSize = 4
        Me.Button8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button8.Font = New System.Drawing.Font("Gotham Bold", 13.8!)
        Me.Button8.ForeColor = System.Drawing.Color.White
        Me.Button8.Location = New System.Drawing.Point(1015, 113)
        Me.Button8.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(85, 63)
        Me.Button8.TabIndex = 120
        Me.Button8.Text = "5"
        Me.Button8.UseVisualStyleBackColor = False
        '
        'Button4
        '
        Me.Button4.BackColor = System.Drawing.Color.Gray
        Me.Button4.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.Button4.FlatAppearance.BorderSize = 4
        Me.Button4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button4.Font = New System.Drawing.Font("Gotham Bold", 13.8!)
        Me.Button4.ForeColor = System.Drawing.Color.White
        Me.Button4.Location = New System.Drawing.Point(1343, 27)
        Me.Button4.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(85, 63)
        Me.Button4.TabIndex = 119
        Me.Button4.Text = "4"
        Me.Button4.UseVisualStyleBackColor = False
        '
        'Button6
        '
        Me.Button6.BackColor = System.Drawing.Color.Gray
        Me.Button6.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.Button6.FlatAppearance.BorderSize = 4
        Me.Button6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button6.Font = New System.Drawing.Font("Gotham Bold", 13.8!)
        Me.Button6.ForeColor = System.Drawing.Color.White
        Me.Button6.Location = New System.Drawing.Point(1237, 29)
        Me.Button6.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(85, 63)
        Me.Button6.TabIndex = 118
        Me.Button6.Text = "3"
        Me.Button6.UseVisualStyleBackColor = False
        '
        'Button5
        '
        Me.Button5.BackColor = System.Drawing.Color.Gray
        Me.Button5.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.Button5.FlatAppearance.BorderSize = 4
        Me.Button5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button5.Font = New System.Drawing.Font("Gotham Bold", 13.8!)
        Me.Button5.ForeColor = System.Drawing.Color.White
        Me.Button5.Location = New System.Drawing.Point(1125, 29)
        Me.Button5.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(85, 63)
        Me.Button5.TabIndex = 117
        Me.Button5.Text = "2"
        Me.Button5.UseVisualStyleBackColor = False
        '
        'Button9
        '
        Me.Button9.BackColor = System.Drawing.Color.Gray
        Me.Button9.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.Button9.FlatAppearance.BorderSize = 4
        Me.Button9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button9.Font = New System.Drawing.Font("Gotham Bold", 13.8!)
        Me.Button9.ForeColor = System.Drawing.Color.White
        Me.Button9.Location = New System.Drawing.Point(1015, 29)
        Me.Button9.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(85, 63)
        Me.Button9.TabIndex = 116
        Me.Button9.Text = "1"
        Me.Button9.UseVisualStyleBackColor = False
        '
        'T_USER
        '
        Me.T_USER.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_USER.Font = New System.Drawing.Font("Arial Narrow", 9.8!)
        Me.T_USER.FormattingEnabled = True
        Me.T_USER.Location = New System.Drawing.Point(423, 13)
        Me.T_USER.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_USER.Name = "T_USER"
        Me.T_USER.Size = New System.Drawing.Size(203, 28)
        Me.T_USER.TabIndex = 127
        '
        'DG_DROP
        '
        Me.DG_DROP.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG_DROP.Location = New System.Drawing.Point(1168, 286)
        Me.DG_DROP.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.DG_DROP.Name = "DG_DROP"
        Me.DG_DROP.RowHeadersWidth = 51
        Me.DG_DROP.Size = New System.Drawing.Size(53, 32)
        Me.DG_DROP.TabIndex = 296
        Me.DG_DROP.Visible = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial Narrow", 9.8!)
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(327, 105)
        Me.Label1.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(44, 22)
        Me.Label1.TabIndex = 297
        Me.Label1.Text = "Code"
        '
        'T_Code
        '
        Me.T_Code.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Code.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Code.Font = New System.Drawing.Font("Arial Narrow", 9.8!)
        Me.T_Code.ForeColor = System.Drawing.Color.Black
        Me.T_Code.Location = New System.Drawing.Point(423, 105)
        Me.T_Code.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Code.Name = "T_Code"
        Me.T_Code.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.T_Code.Size = New System.Drawing.Size(203, 26)
        Me.T_Code.TabIndex = 1
        '
        'L_SyriLix
        '
        Me.L_SyriLix.BackColor = System.Drawing.Color.Transparent
        Me.L_SyriLix.BackgroundImage = CType(resources.GetObject("L_SyriLix.BackgroundImage"), System.Drawing.Image)
        Me.L_SyriLix.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.L_SyriLix.Location = New System.Drawing.Point(28, 43)
        Me.L_SyriLix.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.L_SyriLix.Name = "L_SyriLix"
        Me.L_SyriLix.Size = New System.Drawing.Size(277, 73)
        Me.L_SyriLix.TabIndex = 2043
        Me.L_SyriLix.TabStop = False
        '
        'Button10
        '
        Me.Button10.BackColor = System.Drawing.Color.Gray
        Me.Button10.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button10.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.Button10.FlatAppearance.BorderSize = 0
        Me.Button10.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button10.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button10.ForeColor = System.Drawing.Color.White
        Me.Button10.Location = New System.Drawing.Point(445, 183)
        Me.Button10.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(127, 54)
        Me.Button10.TabIndex = 1973
        Me.Button10.Text = "Cancel"
        Me.Button10.UseVisualStyleBackColor = True
        '
        'B_OK
        '
        Me.B_OK.BackColor = System.Drawing.Color.Gray
        Me.B_OK.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_OK.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.B_OK.FlatAppearance.BorderSize = 0
        Me.B_OK.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_OK.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_OK.ForeColor = System.Drawing.Color.White
        Me.B_OK.Location = New System.Drawing.Point(63, 183)
        Me.B_OK.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.B_OK.Name = "B_OK"
        Me.B_OK.Size = New System.Drawing.Size(127, 54)
        Me.B_OK.TabIndex = 1972
        Me.B_OK.Text = "Ok"
        Me.B_OK.UseVisualStyleBackColor = True
        '
        'BP_Facial
        '
        Me.BP_Facial.BackColor = System.Drawing.Color.Transparent
        Me.BP_Facial.BackgroundImage = CType(resources.GetObject("BP_Facial.BackgroundImage"), System.Drawing.Image)
        Me.BP_Facial.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BP_Facial.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.BP_Facial.FlatAppearance.BorderSize = 0
        Me.BP_Facial.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BP_Facial.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BP_Facial.ForeColor = System.Drawing.Color.White
        Me.BP_Facial.Location = New System.Drawing.Point(269, 183)
        Me.BP_Facial.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.BP_Facial.Name = "BP_Facial"
        Me.BP_Facial.Size = New System.Drawing.Size(70, 66)
        Me.BP_Facial.TabIndex = 2044
        Me.BP_Facial.UseVisualStyleBackColor = False
        '
        'Frm_Login
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(659, 262)
        Me.ControlBox = False
        Me.Controls.Add(Me.L_SyriLix)
        Me.Controls.Add(Me.Button10)
        Me.Controls.Add(Me.B_OK)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.T_Code)
        Me.Controls.Add(Me.DG_DROP)
        Me.Controls.Add(Me.T_USER)
        Me.Controls.Add(Me.Button13)
        Me.Controls.Add(Me.Button11)
        Me.Controls.Add(Me.Button12)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button7)
        Me.Controls.Add(Me.Button8)
        Me.Controls.Add(Me.L_Invalid)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Button6)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Button5)
        Me.Controls.Add(Me.DG1)
        Me.Controls.Add(Me.Button9)
        Me.Controls.Add(Me.t_password)
        Me.Controls.Add(Me.BP_Facial)
        Me.ForeColor = System.Drawing.Color.Black
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.MaximizeBox = False
        Me.Name = "Frm_Login"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Login "
        CType(Me.DG1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DG_DROP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.L_SyriLix, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents t_password As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents DG1 As DataGridView
    Friend WithEvents L_Invalid As Label
    Friend WithEvents Timer1 As Timer
    Friend WithEvents Button13 As Button
    Friend WithEvents Button11 As Button
    Friend WithEvents Button12 As Button
    Friend WithEvents Button2 As Button
    Friend WithEvents Button3 As Button
    Friend WithEvents Button7 As Button
    Friend WithEvents Button8 As Button
    Friend WithEvents Button4 As Button
    Friend WithEvents Button6 As Button
    Friend WithEvents Button5 As Button
    Friend WithEvents Button9 As Button
    Friend WithEvents T_USER As ComboBox
    Friend WithEvents DG_DROP As DataGridView
    Friend WithEvents Label1 As Label
    Friend WithEvents T_Code As TextBox
    Friend WithEvents B_OK As Button
    Friend WithEvents Button10 As Button
    Friend WithEvents L_SyriLix As PictureBox
    Friend WithEvents BP_Facial As Button
End Class
