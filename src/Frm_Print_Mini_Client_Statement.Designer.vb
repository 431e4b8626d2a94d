<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Print_Mini_Client_Statement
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
        Me.CrystalReportViewer1 = New CrystalDecisions.Windows.Forms.CrystalReportViewer()
        Me.CR_Client_Statement_Mini_New1 = New SyriLix.CR_Client_Statement_Mini_New()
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
        Me.CrystalReportViewer1.Margin = New System.Windows.Forms.Padding(4)
        Me.CrystalReportViewer1.Name = "CrystalReportViewer1"
        Me.CrystalReportViewer1.ReportSource = Me.CR_Client_Statement_Mini_New1
        Me.CrystalReportViewer1.Size = New System.Drawing.Size(1201, 814)
        Me.CrystalReportViewer1.TabIndex = 0
        Me.CrystalReportViewer1.ToolPanelView = CrystalDecisions.Windows.Forms.ToolPanelViewType.None
        '
        'B_Email
        '
        Me.B_Email.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Email.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.B_Email.FlatAppearance.BorderSize = 0
        Me.B_Email.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Email.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Email.ForeColor = System.Drawing.Color.White
        Me.B_Email.Location = New System.Drawing.Point(678, 6)
        Me.B_Email.BackColor = System.Drawing.Color.Gray
        Me.B_Email.Margin = New System.Windows.Forms.Padding(4)
        Me.B_Email.Name = "B_Email"
        Me.B_Email.Size = New System.Drawing.Size(175, 49)
        Me.B_Email.TabIndex = 18649
        Me.B_Email.Text = "EMAIL STATEMENT"
        Me.B_Email.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.B_Email.UseCompatibleTextRendering = True
        Me.B_Email.UseVisualStyleBackColor = True
        '
        'Frm_Print_Mini_Client_Statement
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1201, 814)
        Me.Controls.Add(Me.B_Email)
        Me.Controls.Add(Me.CrystalReportViewer1)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "Frm_Print_Mini_Client_Statement"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Print Statement"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents CrystalReportViewer1 As CrystalDecisions.Windows.Forms.CrystalReportViewer
    Friend WithEvents CR_Client_Statement_Mini_New1 As SyriLix.CR_Client_Statement_Mini_New
    Friend WithEvents B_Email As Button
End Class
