<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class Frm_Operations_Adjustments_New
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Operations_Adjustments_New))
        Me.RB_DR = New System.Windows.Forms.RadioButton()
        Me.RB_CR = New System.Windows.Forms.RadioButton()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.CB_Type = New System.Windows.Forms.ComboBox()
        Me.T_Reason = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.DTP_Entry_Date = New System.Windows.Forms.DateTimePicker()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.T_Amount = New System.Windows.Forms.TextBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.T_Name = New System.Windows.Forms.TextBox()
        Me.BP_Load_Client = New System.Windows.Forms.Button()
        Me.DG_DROP = New System.Windows.Forms.DataGridView()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.B_Saveandclose = New System.Windows.Forms.Button()
        Me.B_Close1 = New System.Windows.Forms.Button()
        Me.Panel1.SuspendLayout()
        CType(Me.DG_DROP, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RB_DR
        '
        Me.RB_DR.BackgroundImage = CType(resources.GetObject("RB_DR.BackgroundImage"), System.Drawing.Image)
        Me.RB_DR.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.RB_DR.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RB_DR.ForeColor = System.Drawing.Color.White
        Me.RB_DR.Location = New System.Drawing.Point(64, 24)
        Me.RB_DR.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RB_DR.Name = "RB_DR"
        Me.RB_DR.Size = New System.Drawing.Size(217, 29)
        Me.RB_DR.TabIndex = 311
        Me.RB_DR.TabStop = True
        Me.RB_DR.Text = "DEBIT"
        Me.RB_DR.UseVisualStyleBackColor = True
        '
        'RB_CR
        '
        Me.RB_CR.BackgroundImage = CType(resources.GetObject("RB_CR.BackgroundImage"), System.Drawing.Image)
        Me.RB_CR.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.RB_CR.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RB_CR.ForeColor = System.Drawing.Color.White
        Me.RB_CR.Location = New System.Drawing.Point(64, 71)
        Me.RB_CR.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RB_CR.Name = "RB_CR"
        Me.RB_CR.Size = New System.Drawing.Size(217, 29)
        Me.RB_CR.TabIndex = 312
        Me.RB_CR.TabStop = True
        Me.RB_CR.Text = "CREDIT"
        Me.RB_CR.UseVisualStyleBackColor = True
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.Black
        Me.Label24.Location = New System.Drawing.Point(304, 111)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(179, 20)
        Me.Label24.TabIndex = 1832
        Me.Label24.Text = "ADJUSTMENT TYPE"
        '
        'CB_Type
        '
        Me.CB_Type.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Type.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Type.ForeColor = System.Drawing.Color.Black
        Me.CB_Type.FormattingEnabled = True
        Me.CB_Type.Items.AddRange(New Object() {"Client - Money", "Client - Gold", "Supplier - Money", "Other Accounts - Money", "Supplier - Gold", "Bank Account"})
        Me.CB_Type.Location = New System.Drawing.Point(309, 135)
        Me.CB_Type.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CB_Type.Name = "CB_Type"
        Me.CB_Type.Size = New System.Drawing.Size(235, 28)
        Me.CB_Type.TabIndex = 2
        '
        'T_Reason
        '
        Me.T_Reason.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Reason.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Reason.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Reason.ForeColor = System.Drawing.Color.Black
        Me.T_Reason.Location = New System.Drawing.Point(63, 366)
        Me.T_Reason.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Reason.Multiline = True
        Me.T_Reason.Name = "T_Reason"
        Me.T_Reason.Size = New System.Drawing.Size(715, 117)
        Me.T_Reason.TabIndex = 4
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(59, 335)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(177, 20)
        Me.Label4.TabIndex = 1833
        Me.Label4.Text = "Adjustment Reason"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Black
        Me.Label17.Location = New System.Drawing.Point(574, 109)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(179, 20)
        Me.Label17.TabIndex = 1835
        Me.Label17.Text = "ADJUSTMENT DATE"
        '
        'DTP_Entry_Date
        '
        Me.DTP_Entry_Date.CalendarForeColor = System.Drawing.Color.Navy
        Me.DTP_Entry_Date.CalendarTitleForeColor = System.Drawing.Color.Navy
        Me.DTP_Entry_Date.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTP_Entry_Date.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTP_Entry_Date.Location = New System.Drawing.Point(577, 135)
        Me.DTP_Entry_Date.Margin = New System.Windows.Forms.Padding(6, 5, 6, 5)
        Me.DTP_Entry_Date.Name = "DTP_Entry_Date"
        Me.DTP_Entry_Date.Size = New System.Drawing.Size(194, 26)
        Me.DTP_Entry_Date.TabIndex = 1836
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(57, 111)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(88, 20)
        Me.Label3.TabIndex = 1838
        Me.Label3.Text = "AMOUNT"
        '
        'T_Amount
        '
        Me.T_Amount.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Amount.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Amount.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Amount.ForeColor = System.Drawing.Color.Black
        Me.T_Amount.Location = New System.Drawing.Point(62, 137)
        Me.T_Amount.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Amount.Name = "T_Amount"
        Me.T_Amount.Size = New System.Drawing.Size(219, 26)
        Me.T_Amount.TabIndex = 1
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Label15)
        Me.Panel1.Controls.Add(Me.T_Name)
        Me.Panel1.Controls.Add(Me.BP_Load_Client)
        Me.Panel1.Location = New System.Drawing.Point(53, 188)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(625, 118)
        Me.Panel1.TabIndex = 1839
        Me.Panel1.Visible = False
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Location = New System.Drawing.Point(11, 41)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(357, 20)
        Me.Label15.TabIndex = 18634
        Me.Label15.Text = "PRESS ON LOUPE TO SELECT ACCOUNT"
        '
        'T_Name
        '
        Me.T_Name.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Name.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Name.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Name.ForeColor = System.Drawing.Color.Black
        Me.T_Name.Location = New System.Drawing.Point(16, 65)
        Me.T_Name.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Name.Name = "T_Name"
        Me.T_Name.ReadOnly = True
        Me.T_Name.Size = New System.Drawing.Size(475, 26)
        Me.T_Name.TabIndex = 1824
        Me.T_Name.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'BP_Load_Client
        '
        Me.BP_Load_Client.BackgroundImage = My.Resources.Resources.search_2906
        Me.BP_Load_Client.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BP_Load_Client.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BP_Load_Client.FlatAppearance.BorderSize = 0
        Me.BP_Load_Client.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BP_Load_Client.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BP_Load_Client.ForeColor = System.Drawing.Color.Black
        Me.BP_Load_Client.Location = New System.Drawing.Point(498, 52)
        Me.BP_Load_Client.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BP_Load_Client.Name = "BP_Load_Client"
        Me.BP_Load_Client.Size = New System.Drawing.Size(71, 39)
        Me.BP_Load_Client.TabIndex = 18633
        Me.BP_Load_Client.UseVisualStyleBackColor = True
        '
        'DG_DROP
        '
        Me.DG_DROP.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG_DROP.Location = New System.Drawing.Point(94, 278)
        Me.DG_DROP.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.DG_DROP.Name = "DG_DROP"
        Me.DG_DROP.RowHeadersWidth = 51
        Me.DG_DROP.Size = New System.Drawing.Size(63, 37)
        Me.DG_DROP.TabIndex = 1840
        Me.DG_DROP.Visible = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(880, 129)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(238, 20)
        Me.Label1.TabIndex = 1841
        Me.Label1.Text = "Debit is to Add to Account"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(880, 149)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(292, 20)
        Me.Label2.TabIndex = 1842
        Me.Label2.Text = "Credit is to Delete From Account"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Red
        Me.Label5.Location = New System.Drawing.Point(880, 109)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(127, 20)
        Me.Label5.TabIndex = 1843
        Me.Label5.Text = "FOR CLIENTS"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Red
        Me.Label6.Location = New System.Drawing.Point(880, 198)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(148, 20)
        Me.Label6.TabIndex = 1846
        Me.Label6.Text = "FOR SUPPLIERS"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(880, 241)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(245, 20)
        Me.Label7.TabIndex = 1845
        Me.Label7.Text = "Credit is to Add to Account"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(880, 221)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(285, 20)
        Me.Label8.TabIndex = 1844
        Me.Label8.Text = "Debit is to Delete From Account"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Red
        Me.Label9.Location = New System.Drawing.Point(880, 405)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(206, 20)
        Me.Label9.TabIndex = 1849
        Me.Label9.Text = "FOR BANK ACCOUNTS"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(880, 444)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(292, 20)
        Me.Label10.TabIndex = 1894
        Me.Label10.Text = "Credit is to Delete From Account"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(880, 425)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(238, 20)
        Me.Label11.TabIndex = 1893
        Me.Label11.Text = "Debit is to Add to Account"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Red
        Me.Label12.Location = New System.Drawing.Point(880, 294)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(216, 20)
        Me.Label12.TabIndex = 1897
        Me.Label12.Text = "FOR OTHER ACCOUNTS"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Location = New System.Drawing.Point(880, 337)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(245, 20)
        Me.Label13.TabIndex = 1896
        Me.Label13.Text = "Credit is to Add to Account"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.Location = New System.Drawing.Point(880, 317)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(285, 20)
        Me.Label14.TabIndex = 1895
        Me.Label14.Text = "Debit is to Delete From Account"
        '
        'B_Saveandclose
        '
        Me.B_Saveandclose.BackColor = System.Drawing.Color.Gray
        Me.B_Saveandclose.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Saveandclose.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Saveandclose.FlatAppearance.BorderSize = 0
        Me.B_Saveandclose.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Saveandclose.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Saveandclose.ForeColor = System.Drawing.Color.White
        Me.B_Saveandclose.Location = New System.Drawing.Point(69, 528)
        Me.B_Saveandclose.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.B_Saveandclose.Name = "B_Saveandclose"
        Me.B_Saveandclose.Size = New System.Drawing.Size(226, 70)
        Me.B_Saveandclose.TabIndex = 18632
        Me.B_Saveandclose.Text = "SAVE && CLOSE"
        Me.B_Saveandclose.UseVisualStyleBackColor = False
        '
        'B_Close1
        '
        Me.B_Close1.BackColor = System.Drawing.Color.Gray
        Me.B_Close1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Close1.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Close1.FlatAppearance.BorderSize = 0
        Me.B_Close1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Close1.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Close1.ForeColor = System.Drawing.Color.White
        Me.B_Close1.Location = New System.Drawing.Point(574, 528)
        Me.B_Close1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.B_Close1.Name = "B_Close1"
        Me.B_Close1.Size = New System.Drawing.Size(198, 70)
        Me.B_Close1.TabIndex = 18633
        Me.B_Close1.Text = "CLOSE"
        Me.B_Close1.UseVisualStyleBackColor = False
        '
        'Frm_Operations_Adjustments_New
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1265, 647)
        Me.Controls.Add(Me.B_Close1)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.B_Saveandclose)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.DG_DROP)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.T_Amount)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.DTP_Entry_Date)
        Me.Controls.Add(Me.T_Reason)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label24)
        Me.Controls.Add(Me.CB_Type)
        Me.Controls.Add(Me.RB_CR)
        Me.Controls.Add(Me.RB_DR)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "Frm_Operations_Adjustments_New"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Operations Adjustments New"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.DG_DROP, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents RB_DR As System.Windows.Forms.RadioButton
    Friend WithEvents RB_CR As System.Windows.Forms.RadioButton
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents CB_Type As System.Windows.Forms.ComboBox
    Friend WithEvents T_Reason As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents DTP_Entry_Date As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents T_Amount As System.Windows.Forms.TextBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents T_Name As System.Windows.Forms.TextBox
    Friend WithEvents DG_DROP As System.Windows.Forms.DataGridView
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents BP_Load_Client As System.Windows.Forms.Button
    Friend WithEvents B_Saveandclose As System.Windows.Forms.Button
    Friend WithEvents B_Close1 As System.Windows.Forms.Button
    Friend WithEvents Label15 As Label
End Class
