<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_License_Renewal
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_License_Renewal))
        Me.DG_TEMP = New System.Windows.Forms.DataGridView()
        Me.B_Cancel = New System.Windows.Forms.Button()
        Me.T_Client_Key = New System.Windows.Forms.TextBox()
        Me.L_Invalid = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.T_OTP = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.B_Activate_Counter = New System.Windows.Forms.Button()
        Me.T_Counter = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.T_Key2 = New System.Windows.Forms.TextBox()
        Me.T_Key1 = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.B_Save = New System.Windows.Forms.Button()
        Me.B_Renew = New System.Windows.Forms.Button()
        Me.B_Proceed = New System.Windows.Forms.Button()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        CType(Me.DG_TEMP, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'DG_TEMP
        '
        Me.DG_TEMP.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG_TEMP.Location = New System.Drawing.Point(666, 112)
        Me.DG_TEMP.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.DG_TEMP.Name = "DG_TEMP"
        Me.DG_TEMP.RowHeadersWidth = 51
        Me.DG_TEMP.Size = New System.Drawing.Size(51, 65)
        Me.DG_TEMP.TabIndex = 144
        Me.DG_TEMP.Visible = False
        '
        'B_Cancel
        '
        Me.B_Cancel.BackColor = System.Drawing.Color.Gray
        Me.B_Cancel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Cancel.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.B_Cancel.FlatAppearance.BorderSize = 0
        Me.B_Cancel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Cancel.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Cancel.ForeColor = System.Drawing.Color.White
        Me.B_Cancel.Location = New System.Drawing.Point(579, 12)
        Me.B_Cancel.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.B_Cancel.Name = "B_Cancel"
        Me.B_Cancel.Size = New System.Drawing.Size(220, 55)
        Me.B_Cancel.TabIndex = 146
        Me.B_Cancel.Text = "CANCEL"
        Me.B_Cancel.UseVisualStyleBackColor = False
        '
        'T_Client_Key
        '
        Me.T_Client_Key.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Client_Key.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Client_Key.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold)
        Me.T_Client_Key.ForeColor = System.Drawing.Color.Black
        Me.T_Client_Key.Location = New System.Drawing.Point(201, 83)
        Me.T_Client_Key.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Client_Key.Name = "T_Client_Key"
        Me.T_Client_Key.Size = New System.Drawing.Size(310, 34)
        Me.T_Client_Key.TabIndex = 145
        '
        'L_Invalid
        '
        Me.L_Invalid.AutoSize = True
        Me.L_Invalid.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Invalid.ForeColor = System.Drawing.Color.Black
        Me.L_Invalid.Location = New System.Drawing.Point(18, 79)
        Me.L_Invalid.Name = "L_Invalid"
        Me.L_Invalid.Size = New System.Drawing.Size(114, 20)
        Me.L_Invalid.TabIndex = 147
        Me.L_Invalid.Text = "CLIENT KEY"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Button2)
        Me.Panel1.Controls.Add(Me.T_OTP)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.B_Activate_Counter)
        Me.Panel1.Controls.Add(Me.T_Counter)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.T_Key2)
        Me.Panel1.Controls.Add(Me.T_Key1)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.B_Save)
        Me.Panel1.Controls.Add(Me.T_Client_Key)
        Me.Panel1.Controls.Add(Me.L_Invalid)
        Me.Panel1.Location = New System.Drawing.Point(16, 75)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(786, 317)
        Me.Panel1.TabIndex = 148
        Me.Panel1.Visible = False
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.Gray
        Me.Button2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button2.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.Button2.FlatAppearance.BorderSize = 0
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button2.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.ForeColor = System.Drawing.Color.White
        Me.Button2.Location = New System.Drawing.Point(563, 18)
        Me.Button2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(220, 55)
        Me.Button2.TabIndex = 161
        Me.Button2.Text = "Request OTP"
        Me.Button2.UseVisualStyleBackColor = False
        '
        'T_OTP
        '
        Me.T_OTP.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_OTP.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_OTP.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold)
        Me.T_OTP.ForeColor = System.Drawing.Color.Black
        Me.T_OTP.Location = New System.Drawing.Point(201, 270)
        Me.T_OTP.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_OTP.Name = "T_OTP"
        Me.T_OTP.Size = New System.Drawing.Size(310, 34)
        Me.T_OTP.TabIndex = 160
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(18, 270)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(44, 20)
        Me.Label4.TabIndex = 159
        Me.Label4.Text = "OTP"
        '
        'B_Activate_Counter
        '
        Me.B_Activate_Counter.BackColor = System.Drawing.Color.Gray
        Me.B_Activate_Counter.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Activate_Counter.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.B_Activate_Counter.FlatAppearance.BorderSize = 0
        Me.B_Activate_Counter.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Activate_Counter.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Activate_Counter.ForeColor = System.Drawing.Color.White
        Me.B_Activate_Counter.Location = New System.Drawing.Point(563, 136)
        Me.B_Activate_Counter.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.B_Activate_Counter.Name = "B_Activate_Counter"
        Me.B_Activate_Counter.Size = New System.Drawing.Size(220, 55)
        Me.B_Activate_Counter.TabIndex = 157
        Me.B_Activate_Counter.Text = "Activate Counter"
        Me.B_Activate_Counter.UseVisualStyleBackColor = False
        '
        'T_Counter
        '
        Me.T_Counter.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Counter.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Counter.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold)
        Me.T_Counter.ForeColor = System.Drawing.Color.Black
        Me.T_Counter.Location = New System.Drawing.Point(201, 26)
        Me.T_Counter.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Counter.Name = "T_Counter"
        Me.T_Counter.Size = New System.Drawing.Size(310, 34)
        Me.T_Counter.TabIndex = 155
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(18, 22)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(96, 20)
        Me.Label3.TabIndex = 156
        Me.Label3.Text = "COUNTER"
        '
        'T_Key2
        '
        Me.T_Key2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Key2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Key2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold)
        Me.T_Key2.ForeColor = System.Drawing.Color.Black
        Me.T_Key2.Location = New System.Drawing.Point(201, 208)
        Me.T_Key2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Key2.Name = "T_Key2"
        Me.T_Key2.Size = New System.Drawing.Size(310, 34)
        Me.T_Key2.TabIndex = 154
        '
        'T_Key1
        '
        Me.T_Key1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Key1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Key1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold)
        Me.T_Key1.ForeColor = System.Drawing.Color.Black
        Me.T_Key1.Location = New System.Drawing.Point(201, 144)
        Me.T_Key1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Key1.Name = "T_Key1"
        Me.T_Key1.Size = New System.Drawing.Size(310, 34)
        Me.T_Key1.TabIndex = 153
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(18, 208)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(60, 20)
        Me.Label2.TabIndex = 152
        Me.Label2.Text = "KEY 2"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(18, 144)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(56, 20)
        Me.Label1.TabIndex = 151
        Me.Label1.Text = "KEY 1"
        '
        'B_Save
        '
        Me.B_Save.BackColor = System.Drawing.Color.Gray
        Me.B_Save.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Save.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.B_Save.FlatAppearance.BorderSize = 0
        Me.B_Save.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Save.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Save.ForeColor = System.Drawing.Color.White
        Me.B_Save.Location = New System.Drawing.Point(563, 253)
        Me.B_Save.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.B_Save.Name = "B_Save"
        Me.B_Save.Size = New System.Drawing.Size(220, 55)
        Me.B_Save.TabIndex = 150
        Me.B_Save.Text = "Activate / Renew License"
        Me.B_Save.UseVisualStyleBackColor = False
        '
        'B_Renew
        '
        Me.B_Renew.BackColor = System.Drawing.Color.Gray
        Me.B_Renew.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Renew.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.B_Renew.FlatAppearance.BorderSize = 0
        Me.B_Renew.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Renew.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Renew.ForeColor = System.Drawing.Color.White
        Me.B_Renew.Location = New System.Drawing.Point(38, 13)
        Me.B_Renew.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.B_Renew.Name = "B_Renew"
        Me.B_Renew.Size = New System.Drawing.Size(224, 55)
        Me.B_Renew.TabIndex = 149
        Me.B_Renew.Text = "RENEW"
        Me.B_Renew.UseVisualStyleBackColor = False
        '
        'B_Proceed
        '
        Me.B_Proceed.BackColor = System.Drawing.Color.Gray
        Me.B_Proceed.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Proceed.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.B_Proceed.FlatAppearance.BorderSize = 0
        Me.B_Proceed.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Proceed.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Proceed.ForeColor = System.Drawing.Color.White
        Me.B_Proceed.Location = New System.Drawing.Point(305, 12)
        Me.B_Proceed.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.B_Proceed.Name = "B_Proceed"
        Me.B_Proceed.Size = New System.Drawing.Size(222, 55)
        Me.B_Proceed.TabIndex = 150
        Me.B_Proceed.Text = "PROCEED"
        Me.B_Proceed.UseVisualStyleBackColor = False
        '
        'Frm_License_Renewal
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(818, 405)
        Me.Controls.Add(Me.B_Proceed)
        Me.Controls.Add(Me.B_Renew)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.B_Cancel)
        Me.Controls.Add(Me.DG_TEMP)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.HelpButton = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "Frm_License_Renewal"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "License Renewal"
        CType(Me.DG_TEMP, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents DG_TEMP As System.Windows.Forms.DataGridView
    Friend WithEvents B_Cancel As System.Windows.Forms.Button
    Friend WithEvents T_Client_Key As System.Windows.Forms.TextBox
    Friend WithEvents L_Invalid As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents B_Save As System.Windows.Forms.Button
    Friend WithEvents B_Renew As System.Windows.Forms.Button
    Friend WithEvents T_Key2 As System.Windows.Forms.TextBox
    Friend WithEvents T_Key1 As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents B_Proceed As System.Windows.Forms.Button
    Friend WithEvents T_Counter As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents B_Activate_Counter As System.Windows.Forms.Button
    Friend WithEvents T_OTP As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
End Class
