<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Popup_Enlarge_Image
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Popup_Enlarge_Image))
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.B_DOWNLOAD = New System.Windows.Forms.Button()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PictureBox1
        '
        Me.PictureBox1.Location = New System.Drawing.Point(-1, 2)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(1242, 809)
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'B_DOWNLOAD
        '
        Me.B_DOWNLOAD.BackColor = System.Drawing.Color.Gray
        Me.B_DOWNLOAD.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_DOWNLOAD.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_DOWNLOAD.FlatAppearance.BorderSize = 0
        Me.B_DOWNLOAD.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_DOWNLOAD.Font = New System.Drawing.Font("Gotham Bold", 7.0!)
        Me.B_DOWNLOAD.ForeColor = System.Drawing.Color.White
        Me.B_DOWNLOAD.Location = New System.Drawing.Point(1024, 2)
        Me.B_DOWNLOAD.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.B_DOWNLOAD.Name = "B_DOWNLOAD"
        Me.B_DOWNLOAD.Size = New System.Drawing.Size(191, 38)
        Me.B_DOWNLOAD.TabIndex = 18646
        Me.B_DOWNLOAD.Text = "DOWNLOAD IMAGE"
        Me.B_DOWNLOAD.UseVisualStyleBackColor = False
        '
        'Frm_Popup_Enlarge_Image
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1242, 807)
        Me.Controls.Add(Me.B_DOWNLOAD)
        Me.Controls.Add(Me.PictureBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Frm_Popup_Enlarge_Image"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Enlarge Image"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents B_DOWNLOAD As Button
End Class
