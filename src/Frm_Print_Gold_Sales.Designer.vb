<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Print_Gold_Sales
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Print_Gold_Sales))
        Me.CrystalReportViewer1 = New CrystalDecisions.Windows.Forms.CrystalReportViewer()
        Me.B_Export_PDF = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'CrystalReportViewer1
        '
        Me.CrystalReportViewer1.ActiveViewIndex = -1
        Me.CrystalReportViewer1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CrystalReportViewer1.Cursor = System.Windows.Forms.Cursors.Default
        Me.CrystalReportViewer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CrystalReportViewer1.Location = New System.Drawing.Point(0, 0)
        Me.CrystalReportViewer1.Name = "CrystalReportViewer1"
        Me.CrystalReportViewer1.Size = New System.Drawing.Size(1138, 746)
        Me.CrystalReportViewer1.TabIndex = 0
        Me.CrystalReportViewer1.ToolPanelView = CrystalDecisions.Windows.Forms.ToolPanelViewType.None
        '
        'B_Export_PDF
        '
        Me.B_Export_PDF.BackColor = System.Drawing.Color.Gray
        Me.B_Export_PDF.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Export_PDF.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Export_PDF.FlatAppearance.BorderSize = 0
        Me.B_Export_PDF.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Export_PDF.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Export_PDF.ForeColor = System.Drawing.Color.White
        Me.B_Export_PDF.Location = New System.Drawing.Point(602, 0)
        Me.B_Export_PDF.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.B_Export_PDF.Name = "B_Export_PDF"
        Me.B_Export_PDF.Size = New System.Drawing.Size(159, 59)
        Me.B_Export_PDF.TabIndex = 2026
        Me.B_Export_PDF.Text = "Export PDF"
        Me.B_Export_PDF.UseVisualStyleBackColor = False
        '
        'Frm_Print_Gold_Sales
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1138, 746)
        Me.Controls.Add(Me.B_Export_PDF)
        Me.Controls.Add(Me.CrystalReportViewer1)
        Me.Name = "Frm_Print_Gold_Sales"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Print Gold Sales"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents CrystalReportViewer1 As CrystalDecisions.Windows.Forms.CrystalReportViewer
    Friend WithEvents B_Export_PDF As Button
End Class
