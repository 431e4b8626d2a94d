<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class Frm_VELTENIX_RFID_Connector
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_VELTENIX_RFID_Connector))
        Me.L_Status = New System.Windows.Forms.Label()
        Me.T_Reader_Encoded = New System.Windows.Forms.TextBox()
        Me.B_Connect = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.B_RFID_Read_Start = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.T_RFID_Reader_Decoded = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.T_Prefix = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.T_Suffix = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.T_RFID_Reader_Final = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.T_RFID_Code = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.T_RFID_Code_Prefix_Suffix = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.T_RFID_Writer = New System.Windows.Forms.TextBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.B_RFID_Read_Stop = New System.Windows.Forms.Button()
        Me.B_Disconnect = New System.Windows.Forms.Button()
        Me.L_HardwareVersion = New System.Windows.Forms.Label()
        Me.rfidReaderBackgroundWorker = New System.ComponentModel.BackgroundWorker()
        Me.SuspendLayout()
        '
        'L_Status
        '
        Me.L_Status.AutoSize = True
        Me.L_Status.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Status.ForeColor = System.Drawing.Color.Black
        Me.L_Status.Location = New System.Drawing.Point(258, 56)
        Me.L_Status.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.L_Status.Name = "L_Status"
        Me.L_Status.Size = New System.Drawing.Size(57, 20)
        Me.L_Status.TabIndex = 77860
        Me.L_Status.Text = "Status"
        '
        'T_Reader_Encoded
        '
        Me.T_Reader_Encoded.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Reader_Encoded.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Reader_Encoded.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Reader_Encoded.ForeColor = System.Drawing.Color.Black
        Me.T_Reader_Encoded.Location = New System.Drawing.Point(41, 302)
        Me.T_Reader_Encoded.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Reader_Encoded.Name = "T_Reader_Encoded"
        Me.T_Reader_Encoded.Size = New System.Drawing.Size(220, 26)
        Me.T_Reader_Encoded.TabIndex = 77859
        '
        'B_Connect
        '
        Me.B_Connect.BackColor = System.Drawing.Color.Gray
        Me.B_Connect.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Connect.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.B_Connect.FlatAppearance.BorderSize = 0
        Me.B_Connect.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Connect.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Connect.ForeColor = System.Drawing.Color.White
        Me.B_Connect.Location = New System.Drawing.Point(42, 40)
        Me.B_Connect.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.B_Connect.Name = "B_Connect"
        Me.B_Connect.Size = New System.Drawing.Size(141, 52)
        Me.B_Connect.TabIndex = 77858
        Me.B_Connect.Text = "Connect"
        Me.B_Connect.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(37, 276)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(189, 20)
        Me.Label1.TabIndex = 77861
        Me.Label1.Text = "RFID Reader (Encoded)"
        '
        'B_RFID_Read_Start
        '
        Me.B_RFID_Read_Start.BackColor = System.Drawing.Color.Gray
        Me.B_RFID_Read_Start.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_RFID_Read_Start.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.B_RFID_Read_Start.FlatAppearance.BorderSize = 0
        Me.B_RFID_Read_Start.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_RFID_Read_Start.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_RFID_Read_Start.ForeColor = System.Drawing.Color.White
        Me.B_RFID_Read_Start.Location = New System.Drawing.Point(37, 196)
        Me.B_RFID_Read_Start.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.B_RFID_Read_Start.Name = "B_RFID_Read_Start"
        Me.B_RFID_Read_Start.Size = New System.Drawing.Size(141, 52)
        Me.B_RFID_Read_Start.TabIndex = 77862
        Me.B_RFID_Read_Start.Text = "Start RFID Read"
        Me.B_RFID_Read_Start.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(293, 276)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(191, 20)
        Me.Label2.TabIndex = 77864
        Me.Label2.Text = "RFID Reader (Decoded)"
        '
        'T_RFID_Reader_Decoded
        '
        Me.T_RFID_Reader_Decoded.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_RFID_Reader_Decoded.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_RFID_Reader_Decoded.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_RFID_Reader_Decoded.ForeColor = System.Drawing.Color.Black
        Me.T_RFID_Reader_Decoded.Location = New System.Drawing.Point(297, 302)
        Me.T_RFID_Reader_Decoded.Margin = New System.Windows.Forms.Padding(4)
        Me.T_RFID_Reader_Decoded.Name = "T_RFID_Reader_Decoded"
        Me.T_RFID_Reader_Decoded.Size = New System.Drawing.Size(220, 26)
        Me.T_RFID_Reader_Decoded.TabIndex = 77863
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(553, 30)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(52, 20)
        Me.Label3.TabIndex = 77866
        Me.Label3.Text = "Prefix"
        '
        'T_Prefix
        '
        Me.T_Prefix.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Prefix.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Prefix.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Prefix.ForeColor = System.Drawing.Color.Black
        Me.T_Prefix.Location = New System.Drawing.Point(557, 56)
        Me.T_Prefix.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Prefix.Name = "T_Prefix"
        Me.T_Prefix.Size = New System.Drawing.Size(77, 26)
        Me.T_Prefix.TabIndex = 77865
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(674, 30)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(51, 20)
        Me.Label4.TabIndex = 77868
        Me.Label4.Text = "Suffix"
        '
        'T_Suffix
        '
        Me.T_Suffix.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Suffix.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Suffix.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Suffix.ForeColor = System.Drawing.Color.Black
        Me.T_Suffix.Location = New System.Drawing.Point(678, 56)
        Me.T_Suffix.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Suffix.Name = "T_Suffix"
        Me.T_Suffix.Size = New System.Drawing.Size(77, 26)
        Me.T_Suffix.TabIndex = 77867
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(531, 276)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(142, 20)
        Me.Label5.TabIndex = 77870
        Me.Label5.Text = "RFID Final Result"
        '
        'T_RFID_Reader_Final
        '
        Me.T_RFID_Reader_Final.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_RFID_Reader_Final.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_RFID_Reader_Final.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_RFID_Reader_Final.ForeColor = System.Drawing.Color.Black
        Me.T_RFID_Reader_Final.Location = New System.Drawing.Point(535, 302)
        Me.T_RFID_Reader_Final.Margin = New System.Windows.Forms.Padding(4)
        Me.T_RFID_Reader_Final.Name = "T_RFID_Reader_Final"
        Me.T_RFID_Reader_Final.Size = New System.Drawing.Size(220, 26)
        Me.T_RFID_Reader_Final.TabIndex = 77869
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(33, 456)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(92, 20)
        Me.Label6.TabIndex = 77872
        Me.Label6.Text = "RFID Code"
        '
        'T_RFID_Code
        '
        Me.T_RFID_Code.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_RFID_Code.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_RFID_Code.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_RFID_Code.ForeColor = System.Drawing.Color.Black
        Me.T_RFID_Code.Location = New System.Drawing.Point(37, 482)
        Me.T_RFID_Code.Margin = New System.Windows.Forms.Padding(4)
        Me.T_RFID_Code.Name = "T_RFID_Code"
        Me.T_RFID_Code.Size = New System.Drawing.Size(220, 26)
        Me.T_RFID_Code.TabIndex = 77871
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(293, 456)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(198, 20)
        Me.Label7.TabIndex = 77874
        Me.Label7.Text = "RFID With Prefix && Suffix"
        '
        'T_RFID_Code_Prefix_Suffix
        '
        Me.T_RFID_Code_Prefix_Suffix.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_RFID_Code_Prefix_Suffix.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_RFID_Code_Prefix_Suffix.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_RFID_Code_Prefix_Suffix.ForeColor = System.Drawing.Color.Black
        Me.T_RFID_Code_Prefix_Suffix.Location = New System.Drawing.Point(297, 482)
        Me.T_RFID_Code_Prefix_Suffix.Margin = New System.Windows.Forms.Padding(4)
        Me.T_RFID_Code_Prefix_Suffix.Name = "T_RFID_Code_Prefix_Suffix"
        Me.T_RFID_Code_Prefix_Suffix.Size = New System.Drawing.Size(220, 26)
        Me.T_RFID_Code_Prefix_Suffix.TabIndex = 77873
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(531, 456)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(181, 20)
        Me.Label8.TabIndex = 77876
        Me.Label8.Text = "RFID Writer (Encoded)"
        '
        'T_RFID_Writer
        '
        Me.T_RFID_Writer.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_RFID_Writer.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_RFID_Writer.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_RFID_Writer.ForeColor = System.Drawing.Color.Black
        Me.T_RFID_Writer.Location = New System.Drawing.Point(535, 482)
        Me.T_RFID_Writer.Margin = New System.Windows.Forms.Padding(4)
        Me.T_RFID_Writer.Name = "T_RFID_Writer"
        Me.T_RFID_Writer.Size = New System.Drawing.Size(220, 26)
        Me.T_RFID_Writer.TabIndex = 77875
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.Gray
        Me.Button2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button2.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.Button2.FlatAppearance.BorderSize = 0
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.ForeColor = System.Drawing.Color.White
        Me.Button2.Location = New System.Drawing.Point(535, 536)
        Me.Button2.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(141, 52)
        Me.Button2.TabIndex = 77877
        Me.Button2.Text = "RFID Write"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.Color.Gray
        Me.Button3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button3.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.Button3.FlatAppearance.BorderSize = 0
        Me.Button3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.ForeColor = System.Drawing.Color.White
        Me.Button3.Location = New System.Drawing.Point(817, 536)
        Me.Button3.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(141, 52)
        Me.Button3.TabIndex = 77878
        Me.Button3.Text = "Close"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'B_RFID_Read_Stop
        '
        Me.B_RFID_Read_Stop.BackColor = System.Drawing.Color.Gray
        Me.B_RFID_Read_Stop.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_RFID_Read_Stop.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.B_RFID_Read_Stop.FlatAppearance.BorderSize = 0
        Me.B_RFID_Read_Stop.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_RFID_Read_Stop.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_RFID_Read_Stop.ForeColor = System.Drawing.Color.White
        Me.B_RFID_Read_Stop.Location = New System.Drawing.Point(297, 196)
        Me.B_RFID_Read_Stop.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.B_RFID_Read_Stop.Name = "B_RFID_Read_Stop"
        Me.B_RFID_Read_Stop.Size = New System.Drawing.Size(141, 52)
        Me.B_RFID_Read_Stop.TabIndex = 77879
        Me.B_RFID_Read_Stop.Text = "Stop RFID Read"
        Me.B_RFID_Read_Stop.UseVisualStyleBackColor = True
        '
        'B_Disconnect
        '
        Me.B_Disconnect.BackColor = System.Drawing.Color.Gray
        Me.B_Disconnect.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Disconnect.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.B_Disconnect.FlatAppearance.BorderSize = 0
        Me.B_Disconnect.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Disconnect.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Disconnect.ForeColor = System.Drawing.Color.White
        Me.B_Disconnect.Location = New System.Drawing.Point(817, 40)
        Me.B_Disconnect.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.B_Disconnect.Name = "B_Disconnect"
        Me.B_Disconnect.Size = New System.Drawing.Size(141, 52)
        Me.B_Disconnect.TabIndex = 77880
        Me.B_Disconnect.Text = "Disconnect"
        Me.B_Disconnect.UseVisualStyleBackColor = True
        '
        'L_HardwareVersion
        '
        Me.L_HardwareVersion.AutoSize = True
        Me.L_HardwareVersion.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_HardwareVersion.ForeColor = System.Drawing.Color.Black
        Me.L_HardwareVersion.Location = New System.Drawing.Point(258, 110)
        Me.L_HardwareVersion.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.L_HardwareVersion.Name = "L_HardwareVersion"
        Me.L_HardwareVersion.Size = New System.Drawing.Size(144, 20)
        Me.L_HardwareVersion.TabIndex = 77881
        Me.L_HardwareVersion.Text = "Hardware Version"
        '
        'rfidReaderBackgroundWorker
        '
        Me.rfidReaderBackgroundWorker.WorkerReportsProgress = True
        Me.rfidReaderBackgroundWorker.WorkerSupportsCancellation = True
        '
        'Frm_VELTENIX_RFID_Connector
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1059, 682)
        Me.Controls.Add(Me.L_HardwareVersion)
        Me.Controls.Add(Me.B_Disconnect)
        Me.Controls.Add(Me.B_RFID_Read_Stop)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.T_RFID_Writer)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.T_RFID_Code_Prefix_Suffix)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.T_RFID_Code)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.T_RFID_Reader_Final)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.T_Suffix)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.T_Prefix)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.T_RFID_Reader_Decoded)
        Me.Controls.Add(Me.B_RFID_Read_Start)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.L_Status)
        Me.Controls.Add(Me.T_Reader_Encoded)
        Me.Controls.Add(Me.B_Connect)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Frm_VELTENIX_RFID_Connector"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "VELTENIX RFID Connector"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents L_Status As Label
    Friend WithEvents T_Reader_Encoded As TextBox
    Friend WithEvents B_Connect As Button
    Friend WithEvents Label1 As Label
    Friend WithEvents B_RFID_Read_Start As Button
    Friend WithEvents Label2 As Label
    Friend WithEvents T_RFID_Reader_Decoded As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents T_Prefix As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents T_Suffix As TextBox
    Friend WithEvents Label5 As Label
    Friend WithEvents T_RFID_Reader_Final As TextBox
    Friend WithEvents Label6 As Label
    Friend WithEvents T_RFID_Code As TextBox
    Friend WithEvents Label7 As Label
    Friend WithEvents T_RFID_Code_Prefix_Suffix As TextBox
    Friend WithEvents Label8 As Label
    Friend WithEvents T_RFID_Writer As TextBox
    Friend WithEvents Button2 As Button
    Friend WithEvents Button3 As Button
    Friend WithEvents B_RFID_Read_Stop As Button
    Friend WithEvents B_Disconnect As Button
    Friend WithEvents L_HardwareVersion As Label
    Friend WithEvents rfidReaderBackgroundWorker As System.ComponentModel.BackgroundWorker
End Class
