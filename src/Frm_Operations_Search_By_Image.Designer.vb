<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Operations_Search_By_Image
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Operations_Search_By_Image))
        Me.PB_Gallery1 = New System.Windows.Forms.PictureBox()
        Me.BP_Capture_Image = New System.Windows.Forms.Button()
        Me.BP_Upload_Image = New System.Windows.Forms.Button()
        Me.B_Capture = New System.Windows.Forms.Button()
        Me.DG_Result = New System.Windows.Forms.DataGridView()
        CType(Me.PB_Gallery1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DG_Result, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PB_Gallery1
        '
        Me.PB_Gallery1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PB_Gallery1.Location = New System.Drawing.Point(65, 13)
        Me.PB_Gallery1.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.PB_Gallery1.Name = "PB_Gallery1"
        Me.PB_Gallery1.Size = New System.Drawing.Size(370, 321)
        Me.PB_Gallery1.TabIndex = 18678
        Me.PB_Gallery1.TabStop = False
        '
        'BP_Capture_Image
        '
        Me.BP_Capture_Image.BackColor = System.Drawing.Color.Transparent
        Me.BP_Capture_Image.BackgroundImage = CType(resources.GetObject("BP_Capture_Image.BackgroundImage"), System.Drawing.Image)
        Me.BP_Capture_Image.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BP_Capture_Image.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.BP_Capture_Image.FlatAppearance.BorderSize = 0
        Me.BP_Capture_Image.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BP_Capture_Image.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BP_Capture_Image.ForeColor = System.Drawing.Color.Black
        Me.BP_Capture_Image.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BP_Capture_Image.Location = New System.Drawing.Point(745, 75)
        Me.BP_Capture_Image.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.BP_Capture_Image.Name = "BP_Capture_Image"
        Me.BP_Capture_Image.Size = New System.Drawing.Size(56, 54)
        Me.BP_Capture_Image.TabIndex = 18680
        Me.BP_Capture_Image.UseVisualStyleBackColor = False
        '
        'BP_Upload_Image
        '
        Me.BP_Upload_Image.BackColor = System.Drawing.Color.Transparent
        Me.BP_Upload_Image.BackgroundImage = CType(resources.GetObject("BP_Upload_Image.BackgroundImage"), System.Drawing.Image)
        Me.BP_Upload_Image.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BP_Upload_Image.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.BP_Upload_Image.FlatAppearance.BorderSize = 0
        Me.BP_Upload_Image.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BP_Upload_Image.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BP_Upload_Image.ForeColor = System.Drawing.Color.Black
        Me.BP_Upload_Image.Location = New System.Drawing.Point(625, 70)
        Me.BP_Upload_Image.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.BP_Upload_Image.Name = "BP_Upload_Image"
        Me.BP_Upload_Image.Size = New System.Drawing.Size(59, 59)
        Me.BP_Upload_Image.TabIndex = 18679
        Me.BP_Upload_Image.UseVisualStyleBackColor = False
        '
        'B_Capture
        '
        Me.B_Capture.BackColor = System.Drawing.Color.Gray
        Me.B_Capture.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Capture.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Capture.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.B_Capture.ForeColor = System.Drawing.Color.White
        Me.B_Capture.Location = New System.Drawing.Point(606, 139)
        Me.B_Capture.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.B_Capture.Name = "B_Capture"
        Me.B_Capture.Size = New System.Drawing.Size(213, 59)
        Me.B_Capture.TabIndex = 18681
        Me.B_Capture.Text = "Match Item"
        Me.B_Capture.UseVisualStyleBackColor = True
        '
        'DG_Result
        '
        Me.DG_Result.AllowUserToAddRows = False
        Me.DG_Result.BackgroundColor = System.Drawing.Color.White
        Me.DG_Result.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG_Result.Location = New System.Drawing.Point(15, 363)
        Me.DG_Result.Margin = New System.Windows.Forms.Padding(4)
        Me.DG_Result.Name = "DG_Result"
        Me.DG_Result.RowHeadersWidth = 51
        Me.DG_Result.Size = New System.Drawing.Size(1103, 410)
        Me.DG_Result.TabIndex = 18682
        '
        'Frm_Operations_Search_By_Image
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1421, 908)
        Me.Controls.Add(Me.DG_Result)
        Me.Controls.Add(Me.B_Capture)
        Me.Controls.Add(Me.PB_Gallery1)
        Me.Controls.Add(Me.BP_Capture_Image)
        Me.Controls.Add(Me.BP_Upload_Image)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Name = "Frm_Operations_Search_By_Image"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Search By Image"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.PB_Gallery1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DG_Result, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PB_Gallery1 As PictureBox
    Friend WithEvents BP_Capture_Image As Button
    Friend WithEvents BP_Upload_Image As Button
    Friend WithEvents B_Capture As Button
    Friend WithEvents DG_Result As DataGridView
End Class
