<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class Frm_Operations_Attendance_Log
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Operations_Attendance_Log))
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.B_Finger_Print = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.T_Operation_Day = New System.Windows.Forms.TextBox()
        Me.P_Check = New System.Windows.Forms.Panel()
        Me.B_Check_Out = New System.Windows.Forms.Button()
        Me.B_Check_In = New System.Windows.Forms.Button()
        Me.L_Welcome = New System.Windows.Forms.Label()
        Me.PB_Gallery1 = New System.Windows.Forms.PictureBox()
        Me.L_Finger_Print = New System.Windows.Forms.Label()
        Me.L_User_Code = New System.Windows.Forms.Label()
        Me.T_User_Code = New System.Windows.Forms.TextBox()
        Me.L_Warehouse = New System.Windows.Forms.Label()
        Me.CB_Warehouse = New System.Windows.Forms.ComboBox()
        Me.DG_TEMP = New System.Windows.Forms.DataGridView()
        Me.BP_Face = New System.Windows.Forms.Button()
        Me.PB_My_Face = New System.Windows.Forms.PictureBox()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.P_Check.SuspendLayout()
        CType(Me.PB_Gallery1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DG_TEMP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB_My_Face, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.White
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox1.Location = New System.Drawing.Point(174, 238)
        Me.PictureBox1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(170, 148)
        Me.PictureBox1.TabIndex = 2037
        Me.PictureBox1.TabStop = False
        '
        'Button4
        '
        Me.Button4.BackColor = System.Drawing.Color.Gray
        Me.Button4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button4.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.Button4.FlatAppearance.BorderSize = 0
        Me.Button4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button4.Font = New System.Drawing.Font("Gotham Bold", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button4.ForeColor = System.Drawing.Color.White
        Me.Button4.Location = New System.Drawing.Point(778, 390)
        Me.Button4.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(219, 54)
        Me.Button4.TabIndex = 2036
        Me.Button4.Text = "CLOSE"
        Me.Button4.UseVisualStyleBackColor = False
        '
        'B_Finger_Print
        '
        Me.B_Finger_Print.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Finger_Print.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.B_Finger_Print.FlatAppearance.BorderSize = 0
        Me.B_Finger_Print.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Finger_Print.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Finger_Print.ForeColor = System.Drawing.Color.White
        Me.B_Finger_Print.Location = New System.Drawing.Point(24, 259)
        Me.B_Finger_Print.BackColor = System.Drawing.Color.Gray
        Me.B_Finger_Print.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.B_Finger_Print.Name = "B_Finger_Print"
        Me.B_Finger_Print.Size = New System.Drawing.Size(107, 95)
        Me.B_Finger_Print.TabIndex = 2035
        Me.B_Finger_Print.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Gotham Bold", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(59, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(183, 24)
        Me.Label1.TabIndex = 2039
        Me.Label1.Text = "OPERATION DAY"
        '
        'T_Operation_Day
        '
        Me.T_Operation_Day.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Operation_Day.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Operation_Day.Font = New System.Drawing.Font("Microsoft Sans Serif", 19.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Operation_Day.ForeColor = System.Drawing.Color.Black
        Me.T_Operation_Day.Location = New System.Drawing.Point(64, 43)
        Me.T_Operation_Day.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Operation_Day.Name = "T_Operation_Day"
        Me.T_Operation_Day.Size = New System.Drawing.Size(310, 45)
        Me.T_Operation_Day.TabIndex = 2038
        '
        'P_Check
        '
        Me.P_Check.Controls.Add(Me.B_Check_Out)
        Me.P_Check.Controls.Add(Me.B_Check_In)
        Me.P_Check.Location = New System.Drawing.Point(764, 178)
        Me.P_Check.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.P_Check.Name = "P_Check"
        Me.P_Check.Size = New System.Drawing.Size(257, 169)
        Me.P_Check.TabIndex = 2040
        Me.P_Check.Visible = False
        '
        'B_Check_Out
        '
        Me.B_Check_Out.BackColor = System.Drawing.Color.Gray
        Me.B_Check_Out.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Check_Out.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Check_Out.FlatAppearance.BorderSize = 0
        Me.B_Check_Out.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Check_Out.Font = New System.Drawing.Font("Gotham Bold", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Check_Out.ForeColor = System.Drawing.Color.White
        Me.B_Check_Out.Location = New System.Drawing.Point(14, 94)
        Me.B_Check_Out.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.B_Check_Out.Name = "B_Check_Out"
        Me.B_Check_Out.Size = New System.Drawing.Size(222, 54)
        Me.B_Check_Out.TabIndex = 2035
        Me.B_Check_Out.Text = "CHECK OUT"
        Me.B_Check_Out.UseVisualStyleBackColor = False
        '
        'B_Check_In
        '
        Me.B_Check_In.BackColor = System.Drawing.Color.Gray
        Me.B_Check_In.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Check_In.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Check_In.FlatAppearance.BorderSize = 0
        Me.B_Check_In.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Check_In.Font = New System.Drawing.Font("Gotham Bold", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Check_In.ForeColor = System.Drawing.Color.White
        Me.B_Check_In.Location = New System.Drawing.Point(11, 16)
        Me.B_Check_In.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.B_Check_In.Name = "B_Check_In"
        Me.B_Check_In.Size = New System.Drawing.Size(222, 54)
        Me.B_Check_In.TabIndex = 2034
        Me.B_Check_In.Text = "CHECK IN"
        Me.B_Check_In.UseVisualStyleBackColor = False
        '
        'L_Welcome
        '
        Me.L_Welcome.AutoSize = True
        Me.L_Welcome.Font = New System.Drawing.Font("Gotham Bold", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Welcome.ForeColor = System.Drawing.Color.Black
        Me.L_Welcome.Location = New System.Drawing.Point(450, 112)
        Me.L_Welcome.Name = "L_Welcome"
        Me.L_Welcome.Size = New System.Drawing.Size(124, 24)
        Me.L_Welcome.TabIndex = 2041
        Me.L_Welcome.Text = "WELCOME:"
        Me.L_Welcome.Visible = False
        '
        'PB_Gallery1
        '
        Me.PB_Gallery1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PB_Gallery1.Location = New System.Drawing.Point(455, 178)
        Me.PB_Gallery1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PB_Gallery1.Name = "PB_Gallery1"
        Me.PB_Gallery1.Size = New System.Drawing.Size(248, 203)
        Me.PB_Gallery1.TabIndex = 2042
        Me.PB_Gallery1.TabStop = False
        '
        'L_Finger_Print
        '
        Me.L_Finger_Print.AutoSize = True
        Me.L_Finger_Print.Font = New System.Drawing.Font("Gotham Bold", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Finger_Print.ForeColor = System.Drawing.Color.Black
        Me.L_Finger_Print.Location = New System.Drawing.Point(16, 390)
        Me.L_Finger_Print.Name = "L_Finger_Print"
        Me.L_Finger_Print.Size = New System.Drawing.Size(467, 24)
        Me.L_Finger_Print.TabIndex = 2043
        Me.L_Finger_Print.Text = "PRESS YOUR FINGER AGAINST THE SENSOR"
        Me.L_Finger_Print.Visible = False
        '
        'L_User_Code
        '
        Me.L_User_Code.AutoSize = True
        Me.L_User_Code.Font = New System.Drawing.Font("Gotham Bold", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_User_Code.ForeColor = System.Drawing.Color.Black
        Me.L_User_Code.Location = New System.Drawing.Point(15, 133)
        Me.L_User_Code.Name = "L_User_Code"
        Me.L_User_Code.Size = New System.Drawing.Size(132, 24)
        Me.L_User_Code.TabIndex = 2045
        Me.L_User_Code.Text = "USER CODE"
        '
        'T_User_Code
        '
        Me.T_User_Code.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_User_Code.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_User_Code.Font = New System.Drawing.Font("Microsoft Sans Serif", 19.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_User_Code.ForeColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(34, Byte), Integer))
        Me.T_User_Code.Location = New System.Drawing.Point(20, 162)
        Me.T_User_Code.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_User_Code.Name = "T_User_Code"
        Me.T_User_Code.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.T_User_Code.Size = New System.Drawing.Size(310, 45)
        Me.T_User_Code.TabIndex = 2044
        '
        'L_Warehouse
        '
        Me.L_Warehouse.AutoSize = True
        Me.L_Warehouse.Font = New System.Drawing.Font("Gotham Bold", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Warehouse.ForeColor = System.Drawing.Color.Black
        Me.L_Warehouse.Location = New System.Drawing.Point(450, 14)
        Me.L_Warehouse.Name = "L_Warehouse"
        Me.L_Warehouse.Size = New System.Drawing.Size(146, 24)
        Me.L_Warehouse.TabIndex = 18686
        Me.L_Warehouse.Text = "WAREHOUSE"
        '
        'CB_Warehouse
        '
        Me.CB_Warehouse.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.CB_Warehouse.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Warehouse.Font = New System.Drawing.Font("Microsoft Sans Serif", 19.8!, System.Drawing.FontStyle.Bold)
        Me.CB_Warehouse.ForeColor = System.Drawing.Color.Black
        Me.CB_Warehouse.FormattingEnabled = True
        Me.CB_Warehouse.Location = New System.Drawing.Point(455, 42)
        Me.CB_Warehouse.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CB_Warehouse.Name = "CB_Warehouse"
        Me.CB_Warehouse.Size = New System.Drawing.Size(340, 46)
        Me.CB_Warehouse.TabIndex = 18687
        '
        'DG_TEMP
        '
        Me.DG_TEMP.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG_TEMP.Location = New System.Drawing.Point(7, 43)
        Me.DG_TEMP.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.DG_TEMP.Name = "DG_TEMP"
        Me.DG_TEMP.RowHeadersWidth = 51
        Me.DG_TEMP.Size = New System.Drawing.Size(51, 30)
        Me.DG_TEMP.TabIndex = 18688
        Me.DG_TEMP.Visible = False
        '
        'BP_Face
        '
        Me.BP_Face.BackgroundImage = CType(resources.GetObject("BP_Face.BackgroundImage"), System.Drawing.Image)
        Me.BP_Face.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BP_Face.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.BP_Face.FlatAppearance.BorderSize = 0
        Me.BP_Face.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BP_Face.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BP_Face.ForeColor = System.Drawing.Color.White
        Me.BP_Face.Location = New System.Drawing.Point(20, 249)
        Me.BP_Face.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.BP_Face.Name = "BP_Face"
        Me.BP_Face.Size = New System.Drawing.Size(146, 137)
        Me.BP_Face.TabIndex = 18689
        Me.BP_Face.UseVisualStyleBackColor = True
        '
        'PB_My_Face
        '
        Me.PB_My_Face.BackColor = System.Drawing.Color.White
        Me.PB_My_Face.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PB_My_Face.Location = New System.Drawing.Point(846, 40)
        Me.PB_My_Face.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PB_My_Face.Name = "PB_My_Face"
        Me.PB_My_Face.Size = New System.Drawing.Size(137, 117)
        Me.PB_My_Face.TabIndex = 18690
        Me.PB_My_Face.TabStop = False
        '
        'Frm_Operations_Attendance_Log
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1056, 468)
        Me.Controls.Add(Me.PB_My_Face)
        Me.Controls.Add(Me.BP_Face)
        Me.Controls.Add(Me.DG_TEMP)
        Me.Controls.Add(Me.L_Warehouse)
        Me.Controls.Add(Me.CB_Warehouse)
        Me.Controls.Add(Me.L_User_Code)
        Me.Controls.Add(Me.T_User_Code)
        Me.Controls.Add(Me.L_Finger_Print)
        Me.Controls.Add(Me.PB_Gallery1)
        Me.Controls.Add(Me.L_Welcome)
        Me.Controls.Add(Me.P_Check)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.T_Operation_Day)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.B_Finger_Print)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Name = "Frm_Operations_Attendance_Log"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Operations Attendance"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.P_Check.ResumeLayout(False)
        CType(Me.PB_Gallery1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DG_TEMP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB_My_Face, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents Button4 As Button
    Friend WithEvents B_Finger_Print As Button
    Friend WithEvents Label1 As Label
    Friend WithEvents T_Operation_Day As TextBox
    Friend WithEvents P_Check As Panel
    Friend WithEvents B_Check_Out As Button
    Friend WithEvents B_Check_In As Button
    Friend WithEvents L_Welcome As Label
    Friend WithEvents PB_Gallery1 As PictureBox
    Friend WithEvents L_Finger_Print As Label
    Friend WithEvents L_User_Code As Label
    Friend WithEvents T_User_Code As TextBox
    Friend WithEvents L_Warehouse As Label
    Friend WithEvents CB_Warehouse As ComboBox
    Friend WithEvents DG_TEMP As DataGridView
    Friend WithEvents BP_Face As Button
    Friend WithEvents PB_My_Face As PictureBox
End Class
