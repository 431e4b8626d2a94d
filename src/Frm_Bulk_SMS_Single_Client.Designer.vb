<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Bulk_SMS_Single_Client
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Bulk_SMS_Single_Client))
        Me.DG_Temp = New System.Windows.Forms.DataGridView()
        Me.B_CLOSE = New System.Windows.Forms.Button()
        Me.DG = New System.Windows.Forms.DataGridView()
        Me.CB_Sender_ID = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.T_SMS_Body = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.T_Mobile = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.T_Count = New System.Windows.Forms.TextBox()
        Me.T_Name = New System.Windows.Forms.TextBox()
        Me.RB_SMS1 = New System.Windows.Forms.RadioButton()
        Me.RB_SMS2 = New System.Windows.Forms.RadioButton()
        Me.RB_SMS3 = New System.Windows.Forms.RadioButton()
        Me.CB_SMS_Client_Name = New System.Windows.Forms.CheckBox()
        Me.BP_Lookup = New System.Windows.Forms.Button()
        Me.B_Send = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.BP_Refresh = New System.Windows.Forms.Button()
        CType(Me.DG_Temp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DG, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DG_Temp
        '
        Me.DG_Temp.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG_Temp.Location = New System.Drawing.Point(500, 385)
        Me.DG_Temp.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.DG_Temp.Name = "DG_Temp"
        Me.DG_Temp.RowHeadersWidth = 51
        Me.DG_Temp.Size = New System.Drawing.Size(51, 32)
        Me.DG_Temp.TabIndex = 1843
        Me.DG_Temp.Visible = False
        '
        'B_CLOSE
        '
        Me.B_CLOSE.BackColor = System.Drawing.Color.Gray
        Me.B_CLOSE.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_CLOSE.FlatAppearance.BorderColor = System.Drawing.Color.WhiteSmoke
        Me.B_CLOSE.FlatAppearance.BorderSize = 0
        Me.B_CLOSE.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_CLOSE.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_CLOSE.ForeColor = System.Drawing.Color.White
        Me.B_CLOSE.Location = New System.Drawing.Point(691, 407)
        Me.B_CLOSE.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.B_CLOSE.Name = "B_CLOSE"
        Me.B_CLOSE.Size = New System.Drawing.Size(342, 59)
        Me.B_CLOSE.TabIndex = 1842
        Me.B_CLOSE.Text = "CLOSE"
        Me.B_CLOSE.UseVisualStyleBackColor = True
        '
        'DG
        '
        Me.DG.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.ColumnHeader
        Me.DG.BackgroundColor = System.Drawing.Color.Gray
        Me.DG.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DG.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DG.DefaultCellStyle = DataGridViewCellStyle1
        Me.DG.Location = New System.Drawing.Point(595, 385)
        Me.DG.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.DG.Name = "DG"
        Me.DG.RowHeadersVisible = False
        Me.DG.RowHeadersWidth = 51
        Me.DG.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DG.Size = New System.Drawing.Size(61, 32)
        Me.DG.TabIndex = 1841
        Me.DG.Visible = False
        '
        'CB_Sender_ID
        '
        Me.CB_Sender_ID.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Sender_ID.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB_Sender_ID.FormattingEnabled = True
        Me.CB_Sender_ID.Location = New System.Drawing.Point(691, 129)
        Me.CB_Sender_ID.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CB_Sender_ID.Name = "CB_Sender_ID"
        Me.CB_Sender_ID.Size = New System.Drawing.Size(341, 37)
        Me.CB_Sender_ID.TabIndex = 1840
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(687, 102)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(104, 20)
        Me.Label1.TabIndex = 1839
        Me.Label1.Text = "SENDER ID"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Location = New System.Drawing.Point(85, 312)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(101, 20)
        Me.Label15.TabIndex = 1838
        Me.Label15.Text = "SMS BODY"
        '
        'T_SMS_Body
        '
        Me.T_SMS_Body.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_SMS_Body.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_SMS_Body.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_SMS_Body.ForeColor = System.Drawing.Color.Black
        Me.T_SMS_Body.Location = New System.Drawing.Point(89, 336)
        Me.T_SMS_Body.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_SMS_Body.Multiline = True
        Me.T_SMS_Body.Name = "T_SMS_Body"
        Me.T_SMS_Body.Size = New System.Drawing.Size(349, 120)
        Me.T_SMS_Body.TabIndex = 1837
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(85, 111)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(78, 20)
        Me.Label2.TabIndex = 1844
        Me.Label2.Text = "MOBILE"
        '
        'T_Mobile
        '
        Me.T_Mobile.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Mobile.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Mobile.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!)
        Me.T_Mobile.ForeColor = System.Drawing.Color.Black
        Me.T_Mobile.Location = New System.Drawing.Point(89, 135)
        Me.T_Mobile.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Mobile.Name = "T_Mobile"
        Me.T_Mobile.Size = New System.Drawing.Size(338, 34)
        Me.T_Mobile.TabIndex = 1845
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(686, 236)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(135, 20)
        Me.Label4.TabIndex = 1867
        Me.Label4.Text = "WORD COUNT"
        '
        'T_Count
        '
        Me.T_Count.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Count.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Count.Location = New System.Drawing.Point(691, 265)
        Me.T_Count.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Count.Name = "T_Count"
        Me.T_Count.Size = New System.Drawing.Size(132, 22)
        Me.T_Count.TabIndex = 1866
        '
        'T_Name
        '
        Me.T_Name.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Name.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Name.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Name.ForeColor = System.Drawing.Color.Black
        Me.T_Name.Location = New System.Drawing.Point(89, 47)
        Me.T_Name.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Name.Name = "T_Name"
        Me.T_Name.Size = New System.Drawing.Size(338, 26)
        Me.T_Name.TabIndex = 1868
        Me.T_Name.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'RB_SMS1
        '
        Me.RB_SMS1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.RB_SMS1.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RB_SMS1.ForeColor = System.Drawing.Color.Black
        Me.RB_SMS1.Location = New System.Drawing.Point(89, 189)
        Me.RB_SMS1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RB_SMS1.Name = "RB_SMS1"
        Me.RB_SMS1.Size = New System.Drawing.Size(338, 30)
        Me.RB_SMS1.TabIndex = 1870
        Me.RB_SMS1.TabStop = True
        Me.RB_SMS1.Text = "PICKUP SMS"
        Me.RB_SMS1.UseVisualStyleBackColor = True
        '
        'RB_SMS2
        '
        Me.RB_SMS2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.RB_SMS2.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RB_SMS2.ForeColor = System.Drawing.Color.Black
        Me.RB_SMS2.Location = New System.Drawing.Point(89, 236)
        Me.RB_SMS2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RB_SMS2.Name = "RB_SMS2"
        Me.RB_SMS2.Size = New System.Drawing.Size(338, 30)
        Me.RB_SMS2.TabIndex = 1871
        Me.RB_SMS2.TabStop = True
        Me.RB_SMS2.Text = "PRODUCT AVAILABLE SMS"
        Me.RB_SMS2.UseVisualStyleBackColor = True
        '
        'RB_SMS3
        '
        Me.RB_SMS3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.RB_SMS3.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RB_SMS3.ForeColor = System.Drawing.Color.Black
        Me.RB_SMS3.Location = New System.Drawing.Point(89, 277)
        Me.RB_SMS3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RB_SMS3.Name = "RB_SMS3"
        Me.RB_SMS3.Size = New System.Drawing.Size(338, 30)
        Me.RB_SMS3.TabIndex = 1872
        Me.RB_SMS3.TabStop = True
        Me.RB_SMS3.Text = "THANK YOU SMS"
        Me.RB_SMS3.UseVisualStyleBackColor = True
        '
        'CB_SMS_Client_Name
        '
        Me.CB_SMS_Client_Name.BackColor = System.Drawing.Color.Gray
        Me.CB_SMS_Client_Name.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CB_SMS_Client_Name.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB_SMS_Client_Name.ForeColor = System.Drawing.Color.White
        Me.CB_SMS_Client_Name.Location = New System.Drawing.Point(691, 189)
        Me.CB_SMS_Client_Name.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CB_SMS_Client_Name.Name = "CB_SMS_Client_Name"
        Me.CB_SMS_Client_Name.Size = New System.Drawing.Size(338, 30)
        Me.CB_SMS_Client_Name.TabIndex = 1873
        Me.CB_SMS_Client_Name.Text = "CLIENT NAME"
        Me.CB_SMS_Client_Name.UseVisualStyleBackColor = True
        '
        'BP_Lookup
        '
        Me.BP_Lookup.BackColor = System.Drawing.Color.Transparent
        Me.BP_Lookup.BackgroundImage = Global.SyriLix.My.Resources.Resources.search_2906
        Me.BP_Lookup.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BP_Lookup.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.BP_Lookup.FlatAppearance.BorderSize = 4
        Me.BP_Lookup.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BP_Lookup.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BP_Lookup.ForeColor = System.Drawing.Color.White
        Me.BP_Lookup.Location = New System.Drawing.Point(434, 41)
        Me.BP_Lookup.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BP_Lookup.Name = "BP_Lookup"
        Me.BP_Lookup.Size = New System.Drawing.Size(50, 39)
        Me.BP_Lookup.TabIndex = 1874
        Me.BP_Lookup.UseVisualStyleBackColor = False
        '
        'B_Send
        '
        Me.B_Send.BackColor = System.Drawing.Color.Gray
        Me.B_Send.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Send.FlatAppearance.BorderColor = System.Drawing.Color.WhiteSmoke
        Me.B_Send.FlatAppearance.BorderSize = 0
        Me.B_Send.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Send.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Send.ForeColor = System.Drawing.Color.White
        Me.B_Send.Location = New System.Drawing.Point(691, 326)
        Me.B_Send.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.B_Send.Name = "B_Send"
        Me.B_Send.Size = New System.Drawing.Size(342, 59)
        Me.B_Send.TabIndex = 1875
        Me.B_Send.Text = "SEND SMS"
        Me.B_Send.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(89, 23)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(333, 20)
        Me.Label3.TabIndex = 1876
        Me.Label3.Text = "PRESS ON LOUPE TO SELECT CLIENT"
        '
        'BP_Refresh
        '
        Me.BP_Refresh.BackColor = System.Drawing.Color.Transparent
        Me.BP_Refresh.BackgroundImage = CType(resources.GetObject("BP_Refresh.BackgroundImage"), System.Drawing.Image)
        Me.BP_Refresh.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BP_Refresh.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.BP_Refresh.FlatAppearance.BorderSize = 0
        Me.BP_Refresh.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BP_Refresh.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BP_Refresh.ForeColor = System.Drawing.Color.Black
        Me.BP_Refresh.Location = New System.Drawing.Point(1030, 11)
        Me.BP_Refresh.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.BP_Refresh.Name = "BP_Refresh"
        Me.BP_Refresh.Size = New System.Drawing.Size(77, 69)
        Me.BP_Refresh.TabIndex = 18780
        Me.BP_Refresh.UseVisualStyleBackColor = False
        '
        'Frm_Bulk_SMS_Single_Client
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1118, 510)
        Me.Controls.Add(Me.BP_Refresh)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.B_Send)
        Me.Controls.Add(Me.BP_Lookup)
        Me.Controls.Add(Me.CB_SMS_Client_Name)
        Me.Controls.Add(Me.RB_SMS3)
        Me.Controls.Add(Me.RB_SMS2)
        Me.Controls.Add(Me.RB_SMS1)
        Me.Controls.Add(Me.T_Name)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.T_Count)
        Me.Controls.Add(Me.T_Mobile)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.DG_Temp)
        Me.Controls.Add(Me.B_CLOSE)
        Me.Controls.Add(Me.DG)
        Me.Controls.Add(Me.CB_Sender_ID)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.T_SMS_Body)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "Frm_Bulk_SMS_Single_Client"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Bulk SMS - Single Client"
        CType(Me.DG_Temp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DG, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents DG_Temp As DataGridView
    Friend WithEvents B_CLOSE As Button
    Friend WithEvents DG As DataGridView
    Friend WithEvents CB_Sender_ID As ComboBox
    Friend WithEvents Label1 As Label
    Friend WithEvents Label15 As Label
    Friend WithEvents T_SMS_Body As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents T_Mobile As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents T_Count As TextBox
    Friend WithEvents T_Name As TextBox
    Friend WithEvents RB_SMS1 As RadioButton
    Friend WithEvents RB_SMS2 As RadioButton
    Friend WithEvents RB_SMS3 As RadioButton
    Friend WithEvents CB_SMS_Client_Name As CheckBox
    Friend WithEvents BP_Lookup As Button
    Friend WithEvents B_Send As Button
    Friend WithEvents Label3 As Label
    Friend WithEvents BP_Refresh As Button
End Class
