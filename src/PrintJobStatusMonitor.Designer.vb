<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PrintJobStatusMonitor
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
        Me.L_Status = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'L_Status
        '
        Me.L_Status.Dock = System.Windows.Forms.DockStyle.Fill
        Me.L_Status.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Status.Location = New System.Drawing.Point(0, 0)
        Me.L_Status.Name = "L_Status"
        Me.L_Status.Padding = New System.Windows.Forms.Padding(10)
        Me.L_Status.Size = New System.Drawing.Size(384, 81)
        Me.L_Status.TabIndex = 0
        Me.L_Status.Text = "Printing labels..."
        Me.L_Status.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PrintJobStatusMonitor
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(384, 81)
        Me.Controls.Add(Me.L_Status)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "PrintJobStatusMonitor"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Print Job Status"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents L_Status As System.Windows.Forms.Label
End Class
