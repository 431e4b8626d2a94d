<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class Frm_QB_Connector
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_QB_Connector))
        Me.T_URL = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.B_CLR = New System.Windows.Forms.Button()
        Me.WebBrowser1 = New System.Windows.Forms.WebBrowser()
        Me.SuspendLayout()
        '
        'T_URL
        '
        Me.T_URL.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_URL.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_URL.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_URL.ForeColor = System.Drawing.Color.Black
        Me.T_URL.Location = New System.Drawing.Point(12, 39)
        Me.T_URL.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_URL.Name = "T_URL"
        Me.T_URL.Size = New System.Drawing.Size(543, 30)
        Me.T_URL.TabIndex = 18646
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Gotham Bold", 10.0!)
        Me.Label19.ForeColor = System.Drawing.Color.Black
        Me.Label19.Location = New System.Drawing.Point(8, 15)
        Me.Label19.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(45, 20)
        Me.Label19.TabIndex = 18647
        Me.Label19.Text = "URL"
        '
        'B_CLR
        '
        Me.B_CLR.BackColor = System.Drawing.Color.Gray
        Me.B_CLR.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_CLR.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_CLR.FlatAppearance.BorderSize = 0
        Me.B_CLR.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_CLR.Font = New System.Drawing.Font("Gotham Bold", 10.2!)
        Me.B_CLR.ForeColor = System.Drawing.Color.White
        Me.B_CLR.Location = New System.Drawing.Point(586, 29)
        Me.B_CLR.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.B_CLR.Name = "B_CLR"
        Me.B_CLR.Size = New System.Drawing.Size(165, 53)
        Me.B_CLR.TabIndex = 18648
        Me.B_CLR.Text = "CONNECT"
        Me.B_CLR.UseVisualStyleBackColor = False
        '
        'WebBrowser1
        '
        Me.WebBrowser1.Location = New System.Drawing.Point(12, 114)
        Me.WebBrowser1.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowser1.Name = "WebBrowser1"
        Me.WebBrowser1.Size = New System.Drawing.Size(1202, 639)
        Me.WebBrowser1.TabIndex = 18649
        '
        'Frm_QB_Connector
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1226, 765)
        Me.Controls.Add(Me.WebBrowser1)
        Me.Controls.Add(Me.B_CLR)
        Me.Controls.Add(Me.T_URL)
        Me.Controls.Add(Me.Label19)
        Me.Name = "Frm_QB_Connector"
        Me.Text = "QB Connector"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents B_CLR As Button
    Friend WithEvents T_URL As TextBox
    Friend WithEvents Label19 As Label
    Friend WithEvents WebBrowser1 As WebBrowser
End Class
