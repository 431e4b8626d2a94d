<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Popup_Stone_Report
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Popup_Stone_Report))
        Me.T_Report = New System.Windows.Forms.TextBox()
        Me.B_Scan = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'T_Report
        '
        Me.T_Report.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Report.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Report.Font = New System.Drawing.Font("Arial", 12.25!)
        Me.T_Report.ForeColor = System.Drawing.Color.Black
        Me.T_Report.Location = New System.Drawing.Point(14, 48)
        Me.T_Report.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Report.Name = "T_Report"
        Me.T_Report.Size = New System.Drawing.Size(303, 31)
        Me.T_Report.TabIndex = 18658
        '
        'B_Scan
        '
        Me.B_Scan.BackColor = System.Drawing.Color.Gray
        Me.B_Scan.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Scan.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.B_Scan.FlatAppearance.BorderSize = 0
        Me.B_Scan.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Scan.ForeColor = System.Drawing.Color.White
        Me.B_Scan.Location = New System.Drawing.Point(77, 97)
        Me.B_Scan.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.B_Scan.Name = "B_Scan"
        Me.B_Scan.Size = New System.Drawing.Size(162, 53)
        Me.B_Scan.TabIndex = 18659
        Me.B_Scan.Text = "Scan"
        Me.B_Scan.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(63, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(197, 23)
        Me.Label1.TabIndex = 18660
        Me.Label1.Text = "Enter Report Number"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Frm_Popup_Stone_Report
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(332, 175)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.T_Report)
        Me.Controls.Add(Me.B_Scan)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Frm_Popup_Stone_Report"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents T_Report As TextBox
    Friend WithEvents B_Scan As Button
    Friend WithEvents Label1 As Label
End Class
