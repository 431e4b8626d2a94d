<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class About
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
        Me.L_Product = New System.Windows.Forms.Label()
        Me.L_Version = New System.Windows.Forms.Label()
        Me.L_Business = New System.Windows.Forms.Label()
        Me.L_Counter = New System.Windows.Forms.Label()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'L_Product
        '
        Me.L_Product.AutoSize = True
        Me.L_Product.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Product.Location = New System.Drawing.Point(20, 20)
        Me.L_Product.Name = "L_Product"
        Me.L_Product.Text = ""
        Me.L_Product.TabIndex = 0
        '
        'L_Version
        '
        Me.L_Version.AutoSize = True
        Me.L_Version.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Version.Location = New System.Drawing.Point(20, 50)
        Me.L_Version.Name = "L_Version"
        Me.L_Version.Text = ""
        Me.L_Version.TabIndex = 1
        '
        'L_Business
        '
        Me.L_Business.AutoSize = True
        Me.L_Business.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Business.Location = New System.Drawing.Point(20, 80)
        Me.L_Business.Name = "L_Business"
        Me.L_Business.Text = ""
        Me.L_Business.TabIndex = 2
        '
        'L_Counter
        '
        Me.L_Counter.AutoSize = True
        Me.L_Counter.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Counter.Location = New System.Drawing.Point(20, 110)
        Me.L_Counter.Name = "L_Counter"
        Me.L_Counter.Text = ""
        Me.L_Counter.TabIndex = 3
        '
        'Button4
        '
        Me.Button4.BackColor = System.Drawing.Color.Gray
        Me.Button4.FlatAppearance.BorderSize = 0
        Me.Button4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button4.ForeColor = System.Drawing.Color.White
        Me.Button4.Location = New System.Drawing.Point(281, 170)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(119, 45)
        Me.Button4.Text = "Close"
        Me.Button4.TabIndex = 4
        '
        'About
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(420, 230)
        Me.Controls.Add(Me.L_Product)
        Me.Controls.Add(Me.L_Version)
        Me.Controls.Add(Me.L_Business)
        Me.Controls.Add(Me.L_Counter)
        Me.Controls.Add(Me.Button4)
        Me.Name = "About"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "About"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents L_Product As System.Windows.Forms.Label
    Friend WithEvents L_Version As System.Windows.Forms.Label
    Friend WithEvents L_Business As System.Windows.Forms.Label
    Friend WithEvents L_Counter As System.Windows.Forms.Label
    Friend WithEvents Button4 As System.Windows.Forms.Button
End Class
