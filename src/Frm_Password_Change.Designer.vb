<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Password_Change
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.T_Old_Password = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.T_New_Password = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.T_Confirm_Password = New System.Windows.Forms.TextBox()
        Me.B_Save = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(20, 20)
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "Old Password"
        Me.Label1.TabIndex = 0
        '
        'T_Old_Password
        '
        Me.T_Old_Password.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Old_Password.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Old_Password.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Old_Password.Location = New System.Drawing.Point(170, 18)
        Me.T_Old_Password.Name = "T_Old_Password"
        Me.T_Old_Password.Size = New System.Drawing.Size(220, 22)
        Me.T_Old_Password.UseSystemPasswordChar = True
        Me.T_Old_Password.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(20, 60)
        Me.Label2.Name = "Label2"
        Me.Label2.Text = "New Password"
        Me.Label2.TabIndex = 2
        '
        'T_New_Password
        '
        Me.T_New_Password.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_New_Password.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_New_Password.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_New_Password.Location = New System.Drawing.Point(170, 58)
        Me.T_New_Password.Name = "T_New_Password"
        Me.T_New_Password.Size = New System.Drawing.Size(220, 22)
        Me.T_New_Password.UseSystemPasswordChar = True
        Me.T_New_Password.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(20, 100)
        Me.Label3.Name = "Label3"
        Me.Label3.Text = "Confirm Password"
        Me.Label3.TabIndex = 4
        '
        'T_Confirm_Password
        '
        Me.T_Confirm_Password.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Confirm_Password.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Confirm_Password.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Confirm_Password.Location = New System.Drawing.Point(170, 98)
        Me.T_Confirm_Password.Name = "T_Confirm_Password"
        Me.T_Confirm_Password.Size = New System.Drawing.Size(220, 22)
        Me.T_Confirm_Password.UseSystemPasswordChar = True
        Me.T_Confirm_Password.TabIndex = 5
        '
        'B_Save
        '
        Me.B_Save.BackColor = System.Drawing.Color.Gray
        Me.B_Save.FlatAppearance.BorderSize = 0
        Me.B_Save.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Save.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Save.ForeColor = System.Drawing.Color.White
        Me.B_Save.Location = New System.Drawing.Point(140, 160)
        Me.B_Save.Name = "B_Save"
        Me.B_Save.Size = New System.Drawing.Size(119, 45)
        Me.B_Save.Text = "Save"
        Me.B_Save.TabIndex = 6
        '
        'Button4
        '
        Me.Button4.BackColor = System.Drawing.Color.Gray
        Me.Button4.FlatAppearance.BorderSize = 0
        Me.Button4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button4.ForeColor = System.Drawing.Color.White
        Me.Button4.Location = New System.Drawing.Point(271, 160)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(119, 45)
        Me.Button4.Text = "Close"
        Me.Button4.TabIndex = 7
        '
        'Frm_Password_Change
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(420, 250)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.T_Old_Password)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.T_New_Password)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.T_Confirm_Password)
        Me.Controls.Add(Me.B_Save)
        Me.Controls.Add(Me.Button4)
        Me.Name = "Frm_Password_Change"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Change Password"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents T_Old_Password As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents T_New_Password As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents T_Confirm_Password As System.Windows.Forms.TextBox
    Friend WithEvents B_Save As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
End Class
