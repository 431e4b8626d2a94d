<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_POPUP_ADMIN_APPROVAL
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_POPUP_ADMIN_APPROVAL))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.T_Code = New System.Windows.Forms.TextBox()
        Me.T_USER = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.t_password = New System.Windows.Forms.TextBox()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.B_OK = New System.Windows.Forms.Button()
        Me.BP_utton1 = New System.Windows.Forms.Button()
        Me.L_Invalid = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Gotham Bold", 13.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(7, 166)
        Me.Label1.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(86, 29)
        Me.Label1.TabIndex = 2050
        Me.Label1.Text = "CODE"
        '
        'T_Code
        '
        Me.T_Code.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Code.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Code.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Code.ForeColor = System.Drawing.Color.Black
        Me.T_Code.Location = New System.Drawing.Point(203, 160)
        Me.T_Code.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Code.Name = "T_Code"
        Me.T_Code.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.T_Code.Size = New System.Drawing.Size(360, 39)
        Me.T_Code.TabIndex = 2045
        '
        'T_USER
        '
        Me.T_USER.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_USER.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_USER.FormattingEnabled = True
        Me.T_USER.Location = New System.Drawing.Point(203, 21)
        Me.T_USER.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_USER.Name = "T_USER"
        Me.T_USER.Size = New System.Drawing.Size(360, 39)
        Me.T_USER.TabIndex = 2049
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Gotham Bold", 13.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(7, 93)
        Me.Label3.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(157, 29)
        Me.Label3.TabIndex = 2047
        Me.Label3.Text = "PASSWORD"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Gotham Bold", 13.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(7, 27)
        Me.Label2.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(161, 29)
        Me.Label2.TabIndex = 2046
        Me.Label2.Text = "USER NAME"
        '
        't_password
        '
        Me.t_password.BackColor = System.Drawing.Color.WhiteSmoke
        Me.t_password.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.t_password.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.t_password.ForeColor = System.Drawing.Color.Black
        Me.t_password.Location = New System.Drawing.Point(203, 87)
        Me.t_password.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.t_password.Name = "t_password"
        Me.t_password.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.t_password.Size = New System.Drawing.Size(360, 39)
        Me.t_password.TabIndex = 2048
        '
        'Button10
        '
        Me.Button10.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button10.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.Button10.FlatAppearance.BorderSize = 0
        Me.Button10.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button10.Font = New System.Drawing.Font("Gotham Bold", 13.8!)
        Me.Button10.ForeColor = System.Drawing.Color.White
        Me.Button10.Location = New System.Drawing.Point(395, 262)
        Me.Button10.BackColor = System.Drawing.Color.Gray
        Me.Button10.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(168, 75)
        Me.Button10.TabIndex = 2052
        Me.Button10.Text = "CANCEL"
        Me.Button10.UseVisualStyleBackColor = True
        '
        'B_OK
        '
        Me.B_OK.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_OK.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.B_OK.FlatAppearance.BorderSize = 0
        Me.B_OK.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_OK.Font = New System.Drawing.Font("Gotham Bold", 13.8!)
        Me.B_OK.ForeColor = System.Drawing.Color.White
        Me.B_OK.Location = New System.Drawing.Point(30, 262)
        Me.B_OK.BackColor = System.Drawing.Color.Gray
        Me.B_OK.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.B_OK.Name = "B_OK"
        Me.B_OK.Size = New System.Drawing.Size(168, 75)
        Me.B_OK.TabIndex = 2051
        Me.B_OK.Text = "OK"
        Me.B_OK.UseVisualStyleBackColor = True
        '
        'BP_utton1
        '
        Me.BP_utton1.BackgroundImage = CType(resources.GetObject("BP_utton1.BackgroundImage"), System.Drawing.Image)
        Me.BP_utton1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BP_utton1.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.BP_utton1.FlatAppearance.BorderSize = 0
        Me.BP_utton1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BP_utton1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BP_utton1.ForeColor = System.Drawing.Color.White
        Me.BP_utton1.Location = New System.Drawing.Point(240, 245)
        Me.BP_utton1.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.BP_utton1.Name = "BP_utton1"
        Me.BP_utton1.Size = New System.Drawing.Size(113, 112)
        Me.BP_utton1.TabIndex = 2053
        Me.BP_utton1.UseVisualStyleBackColor = True
        '
        'L_Invalid
        '
        Me.L_Invalid.AutoSize = True
        Me.L_Invalid.Font = New System.Drawing.Font("Gotham Bold", 11.2!)
        Me.L_Invalid.ForeColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.L_Invalid.Location = New System.Drawing.Point(139, 218)
        Me.L_Invalid.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.L_Invalid.Name = "L_Invalid"
        Me.L_Invalid.Size = New System.Drawing.Size(317, 23)
        Me.L_Invalid.TabIndex = 2054
        Me.L_Invalid.Text = "Invalid User Name Or Password"
        Me.L_Invalid.Visible = False
        '
        'Frm_POPUP_ADMIN_APPROVAL
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(592, 375)
        Me.Controls.Add(Me.L_Invalid)
        Me.Controls.Add(Me.Button10)
        Me.Controls.Add(Me.B_OK)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.T_Code)
        Me.Controls.Add(Me.T_USER)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.t_password)
        Me.Controls.Add(Me.BP_utton1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Frm_POPUP_ADMIN_APPROVAL"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ADMIN APPROVAL"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Button10 As Button
    Friend WithEvents B_OK As Button
    Friend WithEvents Label1 As Label
    Friend WithEvents T_Code As TextBox
    Friend WithEvents T_USER As ComboBox
    Friend WithEvents Label3 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents t_password As TextBox
    Friend WithEvents BP_utton1 As Button
    Friend WithEvents L_Invalid As Label
End Class
