<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Compress_Images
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
        Me.Button11 = New System.Windows.Forms.Button()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.T_Source_Directory = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.T_Target_Directory = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'Button11
        '
        Me.Button11.BackColor = System.Drawing.Color.Gray
        Me.Button11.ForeColor = System.Drawing.Color.White
        Me.Button11.Location = New System.Drawing.Point(728, 65)
        Me.Button11.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(219, 41)
        Me.Button11.TabIndex = 191
        Me.Button11.Text = "Reduce Image"
        Me.Button11.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(67, 54)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(114, 17)
        Me.Label7.TabIndex = 190
        Me.Label7.Text = "Source Directory"
        '
        'T_Source_Directory
        '
        Me.T_Source_Directory.Location = New System.Drawing.Point(215, 50)
        Me.T_Source_Directory.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.T_Source_Directory.Name = "T_Source_Directory"
        Me.T_Source_Directory.Size = New System.Drawing.Size(477, 22)
        Me.T_Source_Directory.TabIndex = 189
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(67, 102)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(111, 17)
        Me.Label1.TabIndex = 193
        Me.Label1.Text = "Target Directory"
        '
        'T_Target_Directory
        '
        Me.T_Target_Directory.Location = New System.Drawing.Point(215, 98)
        Me.T_Target_Directory.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.T_Target_Directory.Name = "T_Target_Directory"
        Me.T_Target_Directory.Size = New System.Drawing.Size(477, 22)
        Me.T_Target_Directory.TabIndex = 192
        '
        'Frm_Compress_Images
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1156, 613)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.T_Target_Directory)
        Me.Controls.Add(Me.Button11)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.T_Source_Directory)
        Me.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Name = "Frm_Compress_Images"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Compress Images"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Button11 As Button
    Friend WithEvents Label7 As Label
    Friend WithEvents T_Source_Directory As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents T_Target_Directory As TextBox
End Class
