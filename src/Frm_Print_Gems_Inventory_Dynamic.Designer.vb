<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class Frm_Print_Gems_Inventory_Dynamic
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Print_Gems_Inventory_Dynamic))
        Me.Button1 = New System.Windows.Forms.Button()
        Me.CrystalReportViewer1 = New CrystalDecisions.Windows.Forms.CrystalReportViewer()
        Me.B_Export_Word = New System.Windows.Forms.Button()
        Me.B_Export_Excel = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.Gray
        Me.Button1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.Button1.FlatAppearance.BorderSize = 0
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.White
        Me.Button1.Location = New System.Drawing.Point(547, 2)
        Me.Button1.Margin = New System.Windows.Forms.Padding(4)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(147, 49)
        Me.Button1.TabIndex = 18656
        Me.Button1.Text = "EXPORT TO PDF"
        Me.Button1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button1.UseCompatibleTextRendering = True
        Me.Button1.UseVisualStyleBackColor = True
        '
        'CrystalReportViewer1
        '
        Me.CrystalReportViewer1.ActiveViewIndex = -1
        Me.CrystalReportViewer1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CrystalReportViewer1.Cursor = System.Windows.Forms.Cursors.Default
        Me.CrystalReportViewer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CrystalReportViewer1.Location = New System.Drawing.Point(0, 0)
        Me.CrystalReportViewer1.Name = "CrystalReportViewer1"
        Me.CrystalReportViewer1.Size = New System.Drawing.Size(1174, 860)
        Me.CrystalReportViewer1.TabIndex = 18655
        Me.CrystalReportViewer1.ToolPanelView = CrystalDecisions.Windows.Forms.ToolPanelViewType.ParameterPanel
        '
        'B_Export_Word
        '
        Me.B_Export_Word.BackColor = System.Drawing.Color.Gray
        Me.B_Export_Word.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Export_Word.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.B_Export_Word.FlatAppearance.BorderSize = 0
        Me.B_Export_Word.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Export_Word.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.B_Export_Word.ForeColor = System.Drawing.Color.White
        Me.B_Export_Word.Location = New System.Drawing.Point(863, 2)
        Me.B_Export_Word.Margin = New System.Windows.Forms.Padding(4)
        Me.B_Export_Word.Name = "B_Export_Word"
        Me.B_Export_Word.Size = New System.Drawing.Size(147, 49)
        Me.B_Export_Word.TabIndex = 18658
        Me.B_Export_Word.Text = "EXPORT WORD"
        Me.B_Export_Word.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.B_Export_Word.UseCompatibleTextRendering = True
        Me.B_Export_Word.UseVisualStyleBackColor = True
        '
        'B_Export_Excel
        '
        Me.B_Export_Excel.BackColor = System.Drawing.Color.Gray
        Me.B_Export_Excel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Export_Excel.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.B_Export_Excel.FlatAppearance.BorderSize = 0
        Me.B_Export_Excel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Export_Excel.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.B_Export_Excel.ForeColor = System.Drawing.Color.White
        Me.B_Export_Excel.Location = New System.Drawing.Point(705, 2)
        Me.B_Export_Excel.Margin = New System.Windows.Forms.Padding(4)
        Me.B_Export_Excel.Name = "B_Export_Excel"
        Me.B_Export_Excel.Size = New System.Drawing.Size(147, 49)
        Me.B_Export_Excel.TabIndex = 18657
        Me.B_Export_Excel.Text = "EXPORT EXCEL"
        Me.B_Export_Excel.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.B_Export_Excel.UseCompatibleTextRendering = True
        Me.B_Export_Excel.UseVisualStyleBackColor = True
        '
        'Frm_Print_Gems_Inventory_Dynamic
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1174, 860)
        Me.Controls.Add(Me.B_Export_Word)
        Me.Controls.Add(Me.B_Export_Excel)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.CrystalReportViewer1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Frm_Print_Gems_Inventory_Dynamic"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Print Gems Inventory Dynamic"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Button1 As Button
    Friend WithEvents CrystalReportViewer1 As CrystalDecisions.Windows.Forms.CrystalReportViewer
    Friend WithEvents B_Export_Word As Button
    Friend WithEvents B_Export_Excel As Button
End Class
