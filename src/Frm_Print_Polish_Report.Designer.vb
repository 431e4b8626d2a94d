<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class Frm_Print_Polish_Report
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Print_Polish_Report))
        Me.CrystalReportViewer1 = New CrystalDecisions.Windows.Forms.CrystalReportViewer()
        Me.CR_Polish_Report1 = New SyriLix.CR_Polish_Report()
        Me.B_Email = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'CrystalReportViewer1
        '
        Me.CrystalReportViewer1.ActiveViewIndex = 0
        Me.CrystalReportViewer1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CrystalReportViewer1.Cursor = System.Windows.Forms.Cursors.Default
        Me.CrystalReportViewer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CrystalReportViewer1.Location = New System.Drawing.Point(0, 0)
        Me.CrystalReportViewer1.Name = "CrystalReportViewer1"
        Me.CrystalReportViewer1.ReportSource = Me.CR_Polish_Report1
        Me.CrystalReportViewer1.Size = New System.Drawing.Size(853, 508)
        Me.CrystalReportViewer1.TabIndex = 0
        Me.CrystalReportViewer1.ToolPanelView = CrystalDecisions.Windows.Forms.ToolPanelViewType.None
        '
        'B_Email
        '
        Me.B_Email.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Email.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.B_Email.FlatAppearance.BorderSize = 0
        Me.B_Email.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Email.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Email.ForeColor = System.Drawing.Color.White
        Me.B_Email.Location = New System.Drawing.Point(551, 7)
        Me.B_Email.BackColor = System.Drawing.Color.Gray
        Me.B_Email.Name = "B_Email"
        Me.B_Email.Size = New System.Drawing.Size(119, 40)
        Me.B_Email.TabIndex = 18648
        Me.B_Email.Text = "Email Report"
        Me.B_Email.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.B_Email.UseCompatibleTextRendering = True
        Me.B_Email.UseVisualStyleBackColor = True
        '
        'Frm_Print_Polish_Report
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(853, 508)
        Me.Controls.Add(Me.B_Email)
        Me.Controls.Add(Me.CrystalReportViewer1)
        Me.Name = "Frm_Print_Polish_Report"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Print Polish Report"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents CrystalReportViewer1 As CrystalDecisions.Windows.Forms.CrystalReportViewer
    Friend WithEvents CR_Polish_Report1 As SyriLix.CR_Polish_Report
    Friend WithEvents B_Email As Button
End Class
