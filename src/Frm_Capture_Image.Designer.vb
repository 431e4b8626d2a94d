<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class Frm_Capture_Image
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Capture_Image))
        Me.ComboBoxSources = New System.Windows.Forms.ComboBox()
        Me.ComboBoxModes = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.B_Start = New System.Windows.Forms.Button()
        Me.ButtonStop = New System.Windows.Forms.Button()
        Me.VideoSourcePlayer1 = New AForge.Controls.VideoSourcePlayer()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.T_TEXT_ON_SCREEN = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.T_TEXT_SIZE = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'ComboBoxSources
        '
        Me.ComboBoxSources.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ComboBoxSources.Font = New System.Drawing.Font("Gotham Bold", 12.0!)
        Me.ComboBoxSources.FormattingEnabled = True
        Me.ComboBoxSources.Location = New System.Drawing.Point(24, 33)
        Me.ComboBoxSources.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ComboBoxSources.Name = "ComboBoxSources"
        Me.ComboBoxSources.Size = New System.Drawing.Size(401, 32)
        Me.ComboBoxSources.TabIndex = 0
        '
        'ComboBoxModes
        '
        Me.ComboBoxModes.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ComboBoxModes.Font = New System.Drawing.Font("Gotham Bold", 12.0!)
        Me.ComboBoxModes.FormattingEnabled = True
        Me.ComboBoxModes.Location = New System.Drawing.Point(454, 33)
        Me.ComboBoxModes.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ComboBoxModes.Name = "ComboBoxModes"
        Me.ComboBoxModes.Size = New System.Drawing.Size(270, 32)
        Me.ComboBoxModes.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Gotham Bold", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(19, 5)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(97, 24)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "SOURCE"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Gotham Bold", 12.0!)
        Me.Label2.Location = New System.Drawing.Point(449, 5)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(73, 24)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "MODE"
        '
        'B_Start
        '
        Me.B_Start.BackColor = System.Drawing.Color.Gray
        Me.B_Start.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Start.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Start.Font = New System.Drawing.Font("Gotham Bold", 12.0!)
        Me.B_Start.ForeColor = System.Drawing.Color.White
        Me.B_Start.Location = New System.Drawing.Point(750, 19)
        Me.B_Start.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.B_Start.Name = "B_Start"
        Me.B_Start.Size = New System.Drawing.Size(160, 59)
        Me.B_Start.TabIndex = 4
        Me.B_Start.Text = "START"
        Me.B_Start.UseVisualStyleBackColor = True
        '
        'ButtonStop
        '
        Me.ButtonStop.BackColor = System.Drawing.Color.Gray
        Me.ButtonStop.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ButtonStop.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonStop.Font = New System.Drawing.Font("Gotham Bold", 12.0!)
        Me.ButtonStop.ForeColor = System.Drawing.Color.White
        Me.ButtonStop.Location = New System.Drawing.Point(750, 173)
        Me.ButtonStop.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ButtonStop.Name = "ButtonStop"
        Me.ButtonStop.Size = New System.Drawing.Size(160, 59)
        Me.ButtonStop.TabIndex = 5
        Me.ButtonStop.Text = "STOP"
        Me.ButtonStop.UseVisualStyleBackColor = True
        '
        'VideoSourcePlayer1
        '
        Me.VideoSourcePlayer1.Location = New System.Drawing.Point(24, 173)
        Me.VideoSourcePlayer1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.VideoSourcePlayer1.Name = "VideoSourcePlayer1"
        Me.VideoSourcePlayer1.Size = New System.Drawing.Size(701, 417)
        Me.VideoSourcePlayer1.TabIndex = 6
        Me.VideoSourcePlayer1.Text = "VideoSourcePlayer1"
        Me.VideoSourcePlayer1.VideoSource = Nothing
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.Gray
        Me.Button1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Font = New System.Drawing.Font("Gotham Bold", 12.0!)
        Me.Button1.ForeColor = System.Drawing.Color.White
        Me.Button1.Location = New System.Drawing.Point(750, 95)
        Me.Button1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(160, 59)
        Me.Button1.TabIndex = 7
        Me.Button1.Text = "CAPTURE"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.Gray
        Me.Button2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button2.Font = New System.Drawing.Font("Gotham Bold", 12.0!)
        Me.Button2.ForeColor = System.Drawing.Color.White
        Me.Button2.Location = New System.Drawing.Point(750, 531)
        Me.Button2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(160, 59)
        Me.Button2.TabIndex = 8
        Me.Button2.Text = "CLOSE"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Gotham Bold", 12.0!)
        Me.Label3.Location = New System.Drawing.Point(19, 83)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(193, 24)
        Me.Label3.TabIndex = 9
        Me.Label3.Text = "TEXT ON SCREEN"
        '
        'T_TEXT_ON_SCREEN
        '
        Me.T_TEXT_ON_SCREEN.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_TEXT_ON_SCREEN.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_TEXT_ON_SCREEN.Font = New System.Drawing.Font("Gotham Bold", 12.0!)
        Me.T_TEXT_ON_SCREEN.Location = New System.Drawing.Point(24, 109)
        Me.T_TEXT_ON_SCREEN.Margin = New System.Windows.Forms.Padding(2)
        Me.T_TEXT_ON_SCREEN.Name = "T_TEXT_ON_SCREEN"
        Me.T_TEXT_ON_SCREEN.Size = New System.Drawing.Size(401, 31)
        Me.T_TEXT_ON_SCREEN.TabIndex = 10
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Gotham Bold", 12.0!)
        Me.Label4.Location = New System.Drawing.Point(449, 83)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(117, 24)
        Me.Label4.TabIndex = 11
        Me.Label4.Text = "TEXT SIZE"
        '
        'T_TEXT_SIZE
        '
        Me.T_TEXT_SIZE.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_TEXT_SIZE.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_TEXT_SIZE.Font = New System.Drawing.Font("Gotham Bold", 12.0!)
        Me.T_TEXT_SIZE.Location = New System.Drawing.Point(454, 109)
        Me.T_TEXT_SIZE.Margin = New System.Windows.Forms.Padding(2)
        Me.T_TEXT_SIZE.Name = "T_TEXT_SIZE"
        Me.T_TEXT_SIZE.Size = New System.Drawing.Size(270, 31)
        Me.T_TEXT_SIZE.TabIndex = 12
        Me.T_TEXT_SIZE.Text = "10"
        '
        'Frm_Capture_Image
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(947, 647)
        Me.Controls.Add(Me.T_TEXT_SIZE)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.T_TEXT_ON_SCREEN)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.VideoSourcePlayer1)
        Me.Controls.Add(Me.ButtonStop)
        Me.Controls.Add(Me.B_Start)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.ComboBoxModes)
        Me.Controls.Add(Me.ComboBoxSources)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "Frm_Capture_Image"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "WebCam"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents ComboBoxSources As ComboBox
    Friend WithEvents ComboBoxModes As ComboBox
    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents B_Start As Button
    Friend WithEvents ButtonStop As Button
    Friend WithEvents VideoSourcePlayer1 As AForge.Controls.VideoSourcePlayer
    Friend WithEvents Button1 As Button
    Friend WithEvents Button2 As Button
    Friend WithEvents Label3 As Label
    Friend WithEvents T_TEXT_ON_SCREEN As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents T_TEXT_SIZE As TextBox
End Class
