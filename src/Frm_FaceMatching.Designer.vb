<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_FaceMatching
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_FaceMatching))
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.PB_DB_IMAGE_DATA = New System.Windows.Forms.PictureBox()
        Me.PB_Face = New System.Windows.Forms.PictureBox()
        Me.PB_Gallery1 = New System.Windows.Forms.PictureBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.B_Capture = New System.Windows.Forms.Button()
        Me.VideoSourcePlayer1 = New AForge.Controls.VideoSourcePlayer()
        Me.B_Stop = New System.Windows.Forms.Button()
        Me.B_Start = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ComboBoxModes = New System.Windows.Forms.ComboBox()
        Me.CB_Camera = New System.Windows.Forms.ComboBox()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.GroupBox4.SuspendLayout()
        CType(Me.PB_DB_IMAGE_DATA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB_Face, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB_Gallery1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox4
        '
        Me.GroupBox4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.GroupBox4.Controls.Add(Me.PB_DB_IMAGE_DATA)
        Me.GroupBox4.Location = New System.Drawing.Point(731, 321)
        Me.GroupBox4.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox4.Size = New System.Drawing.Size(301, 274)
        Me.GroupBox4.TabIndex = 1881
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Best Match from DB"
        '
        'PB_DB_IMAGE_DATA
        '
        Me.PB_DB_IMAGE_DATA.BackColor = System.Drawing.Color.White
        Me.PB_DB_IMAGE_DATA.Location = New System.Drawing.Point(11, 20)
        Me.PB_DB_IMAGE_DATA.Margin = New System.Windows.Forms.Padding(4)
        Me.PB_DB_IMAGE_DATA.Name = "PB_DB_IMAGE_DATA"
        Me.PB_DB_IMAGE_DATA.Size = New System.Drawing.Size(276, 224)
        Me.PB_DB_IMAGE_DATA.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PB_DB_IMAGE_DATA.TabIndex = 9
        Me.PB_DB_IMAGE_DATA.TabStop = False
        '
        'PB_Face
        '
        Me.PB_Face.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PB_Face.Location = New System.Drawing.Point(751, 201)
        Me.PB_Face.Margin = New System.Windows.Forms.Padding(4)
        Me.PB_Face.Name = "PB_Face"
        Me.PB_Face.Size = New System.Drawing.Size(87, 89)
        Me.PB_Face.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PB_Face.TabIndex = 1880
        Me.PB_Face.TabStop = False
        '
        'PB_Gallery1
        '
        Me.PB_Gallery1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PB_Gallery1.Location = New System.Drawing.Point(877, 178)
        Me.PB_Gallery1.Margin = New System.Windows.Forms.Padding(4)
        Me.PB_Gallery1.Name = "PB_Gallery1"
        Me.PB_Gallery1.Size = New System.Drawing.Size(155, 120)
        Me.PB_Gallery1.TabIndex = 1879
        Me.PB_Gallery1.TabStop = False
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.Gray
        Me.Button2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button2.Font = New System.Drawing.Font("Gotham Bold", 12.0!)
        Me.Button2.ForeColor = System.Drawing.Color.White
        Me.Button2.Location = New System.Drawing.Point(731, 660)
        Me.Button2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(301, 59)
        Me.Button2.TabIndex = 1878
        Me.Button2.Text = "CLOSE"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'B_Capture
        '
        Me.B_Capture.BackColor = System.Drawing.Color.Gray
        Me.B_Capture.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Capture.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Capture.Font = New System.Drawing.Font("Gotham Bold", 12.0!)
        Me.B_Capture.ForeColor = System.Drawing.Color.White
        Me.B_Capture.Location = New System.Drawing.Point(731, 90)
        Me.B_Capture.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.B_Capture.Name = "B_Capture"
        Me.B_Capture.Size = New System.Drawing.Size(301, 59)
        Me.B_Capture.TabIndex = 1877
        Me.B_Capture.Text = "CAPTURE && MATCH"
        Me.B_Capture.UseVisualStyleBackColor = True
        '
        'VideoSourcePlayer1
        '
        Me.VideoSourcePlayer1.Location = New System.Drawing.Point(12, 178)
        Me.VideoSourcePlayer1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.VideoSourcePlayer1.Name = "VideoSourcePlayer1"
        Me.VideoSourcePlayer1.Size = New System.Drawing.Size(701, 417)
        Me.VideoSourcePlayer1.TabIndex = 1888
        Me.VideoSourcePlayer1.Text = "VideoSourcePlayer1"
        Me.VideoSourcePlayer1.VideoSource = Nothing
        '
        'B_Stop
        '
        Me.B_Stop.BackColor = System.Drawing.Color.Gray
        Me.B_Stop.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Stop.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Stop.Font = New System.Drawing.Font("Gotham Bold", 12.0!)
        Me.B_Stop.ForeColor = System.Drawing.Color.White
        Me.B_Stop.Location = New System.Drawing.Point(442, 90)
        Me.B_Stop.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.B_Stop.Name = "B_Stop"
        Me.B_Stop.Size = New System.Drawing.Size(270, 59)
        Me.B_Stop.TabIndex = 1887
        Me.B_Stop.Text = "STOP"
        Me.B_Stop.UseVisualStyleBackColor = True
        '
        'B_Start
        '
        Me.B_Start.BackColor = System.Drawing.Color.Gray
        Me.B_Start.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Start.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Start.Font = New System.Drawing.Font("Gotham Bold", 12.0!)
        Me.B_Start.ForeColor = System.Drawing.Color.White
        Me.B_Start.Location = New System.Drawing.Point(11, 90)
        Me.B_Start.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.B_Start.Name = "B_Start"
        Me.B_Start.Size = New System.Drawing.Size(402, 59)
        Me.B_Start.TabIndex = 1886
        Me.B_Start.Text = "START"
        Me.B_Start.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Gotham Bold", 12.0!)
        Me.Label2.Location = New System.Drawing.Point(437, 10)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(73, 24)
        Me.Label2.TabIndex = 1885
        Me.Label2.Text = "MODE"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Gotham Bold", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(12, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(208, 24)
        Me.Label1.TabIndex = 1884
        Me.Label1.Text = "SELECT YOUR CAM"
        '
        'ComboBoxModes
        '
        Me.ComboBoxModes.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ComboBoxModes.Font = New System.Drawing.Font("Gotham Bold", 12.0!)
        Me.ComboBoxModes.FormattingEnabled = True
        Me.ComboBoxModes.Location = New System.Drawing.Point(442, 38)
        Me.ComboBoxModes.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ComboBoxModes.Name = "ComboBoxModes"
        Me.ComboBoxModes.Size = New System.Drawing.Size(270, 32)
        Me.ComboBoxModes.TabIndex = 1883
        '
        'CB_Camera
        '
        Me.CB_Camera.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Camera.Font = New System.Drawing.Font("Gotham Bold", 12.0!)
        Me.CB_Camera.FormattingEnabled = True
        Me.CB_Camera.Location = New System.Drawing.Point(12, 38)
        Me.CB_Camera.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CB_Camera.Name = "CB_Camera"
        Me.CB_Camera.Size = New System.Drawing.Size(401, 32)
        Me.CB_Camera.TabIndex = 1882
        '
        'ImageList1
        '
        Me.ImageList1.ColorDepth = System.Windows.Forms.ColorDepth.Depth8Bit
        Me.ImageList1.ImageSize = New System.Drawing.Size(256, 224)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        '
        'Frm_FaceMatching
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1076, 750)
        Me.Controls.Add(Me.VideoSourcePlayer1)
        Me.Controls.Add(Me.B_Stop)
        Me.Controls.Add(Me.B_Start)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.ComboBoxModes)
        Me.Controls.Add(Me.CB_Camera)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.PB_Face)
        Me.Controls.Add(Me.PB_Gallery1)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.B_Capture)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Frm_FaceMatching"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Face Matching"
        Me.GroupBox4.ResumeLayout(False)
        CType(Me.PB_DB_IMAGE_DATA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB_Face, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB_Gallery1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents GroupBox4 As GroupBox
    Friend WithEvents PB_DB_IMAGE_DATA As PictureBox
    Friend WithEvents PB_Face As PictureBox
    Friend WithEvents PB_Gallery1 As PictureBox
    Friend WithEvents Button2 As Button
    Friend WithEvents B_Capture As Button
    Friend WithEvents VideoSourcePlayer1 As AForge.Controls.VideoSourcePlayer
    Friend WithEvents B_Stop As Button
    Friend WithEvents B_Start As Button
    Friend WithEvents Label2 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents ComboBoxModes As ComboBox
    Friend WithEvents CB_Camera As ComboBox
    Friend WithEvents ImageList1 As ImageList
End Class
