<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class Frm_Operations_Move_Amount_Supplier_To_Supplier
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Operations_Move_Amount_Supplier_To_Supplier))
        Me.Label8 = New System.Windows.Forms.Label()
        Me.T_Gold_995 = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.T_AMOUNT_usd = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.T_From = New System.Windows.Forms.TextBox()
        Me.BP_Load_From = New System.Windows.Forms.Button()
        Me.T_To = New System.Windows.Forms.TextBox()
        Me.BP_Load_To = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.B_RefNumber_Get = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.T_Remarks = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(455, 212)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(87, 20)
        Me.Label8.TabIndex = 350
        Me.Label8.Text = "Gold 995"
        '
        'T_Gold_995
        '
        Me.T_Gold_995.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Gold_995.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Gold_995.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold)
        Me.T_Gold_995.ForeColor = System.Drawing.Color.Black
        Me.T_Gold_995.Location = New System.Drawing.Point(430, 240)
        Me.T_Gold_995.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Gold_995.Name = "T_Gold_995"
        Me.T_Gold_995.Size = New System.Drawing.Size(164, 30)
        Me.T_Gold_995.TabIndex = 16
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(237, 212)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(74, 20)
        Me.Label5.TabIndex = 346
        Me.Label5.Text = "MONEY"
        '
        'T_AMOUNT_usd
        '
        Me.T_AMOUNT_usd.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_AMOUNT_usd.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_AMOUNT_usd.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold)
        Me.T_AMOUNT_usd.ForeColor = System.Drawing.Color.Black
        Me.T_AMOUNT_usd.Location = New System.Drawing.Point(230, 237)
        Me.T_AMOUNT_usd.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_AMOUNT_usd.Name = "T_AMOUNT_usd"
        Me.T_AMOUNT_usd.Size = New System.Drawing.Size(164, 30)
        Me.T_AMOUNT_usd.TabIndex = 15
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(48, 250)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(88, 20)
        Me.Label3.TabIndex = 214
        Me.Label3.Text = "AMOUNT"
        '
        'T_From
        '
        Me.T_From.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_From.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_From.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_From.ForeColor = System.Drawing.Color.Black
        Me.T_From.Location = New System.Drawing.Point(227, 42)
        Me.T_From.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_From.Name = "T_From"
        Me.T_From.ReadOnly = True
        Me.T_From.Size = New System.Drawing.Size(366, 28)
        Me.T_From.TabIndex = 18634
        Me.T_From.Text = "SELECT ACCOUNT"
        Me.T_From.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'BP_Load_From
        '
        Me.BP_Load_From.BackColor = System.Drawing.Color.Transparent
        Me.BP_Load_From.BackgroundImage = CType(resources.GetObject("BP_Load_From.BackgroundImage"), System.Drawing.Image)
        Me.BP_Load_From.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BP_Load_From.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BP_Load_From.FlatAppearance.BorderSize = 0
        Me.BP_Load_From.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BP_Load_From.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BP_Load_From.ForeColor = System.Drawing.Color.Black
        Me.BP_Load_From.Location = New System.Drawing.Point(601, 41)
        Me.BP_Load_From.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BP_Load_From.Name = "BP_Load_From"
        Me.BP_Load_From.Size = New System.Drawing.Size(71, 28)
        Me.BP_Load_From.TabIndex = 18635
        Me.BP_Load_From.UseVisualStyleBackColor = False
        '
        'T_To
        '
        Me.T_To.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_To.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_To.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_To.ForeColor = System.Drawing.Color.Black
        Me.T_To.Location = New System.Drawing.Point(227, 135)
        Me.T_To.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_To.Name = "T_To"
        Me.T_To.ReadOnly = True
        Me.T_To.Size = New System.Drawing.Size(366, 28)
        Me.T_To.TabIndex = 18636
        Me.T_To.Text = "SELECT ACCOUNT"
        Me.T_To.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'BP_Load_To
        '
        Me.BP_Load_To.BackColor = System.Drawing.Color.Transparent
        Me.BP_Load_To.BackgroundImage = CType(resources.GetObject("BP_Load_To.BackgroundImage"), System.Drawing.Image)
        Me.BP_Load_To.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BP_Load_To.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BP_Load_To.FlatAppearance.BorderSize = 0
        Me.BP_Load_To.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BP_Load_To.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BP_Load_To.ForeColor = System.Drawing.Color.Black
        Me.BP_Load_To.Location = New System.Drawing.Point(601, 135)
        Me.BP_Load_To.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BP_Load_To.Name = "BP_Load_To"
        Me.BP_Load_To.Size = New System.Drawing.Size(71, 28)
        Me.BP_Load_To.TabIndex = 18637
        Me.BP_Load_To.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(48, 47)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(152, 20)
        Me.Label1.TabIndex = 351
        Me.Label1.Text = "FROM SUPPLIER"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(48, 143)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(124, 20)
        Me.Label2.TabIndex = 18638
        Me.Label2.Text = "TO SUPPLIER"
        '
        'B_RefNumber_Get
        '
        Me.B_RefNumber_Get.BackColor = System.Drawing.Color.Gray
        Me.B_RefNumber_Get.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_RefNumber_Get.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_RefNumber_Get.FlatAppearance.BorderSize = 0
        Me.B_RefNumber_Get.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_RefNumber_Get.Font = New System.Drawing.Font("Gotham Bold", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_RefNumber_Get.ForeColor = System.Drawing.Color.White
        Me.B_RefNumber_Get.Location = New System.Drawing.Point(53, 462)
        Me.B_RefNumber_Get.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.B_RefNumber_Get.Name = "B_RefNumber_Get"
        Me.B_RefNumber_Get.Size = New System.Drawing.Size(241, 61)
        Me.B_RefNumber_Get.TabIndex = 18653
        Me.B_RefNumber_Get.Text = "SAVE TRANSFER"
        Me.B_RefNumber_Get.UseVisualStyleBackColor = False
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.Gray
        Me.Button1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.Button1.FlatAppearance.BorderSize = 0
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Font = New System.Drawing.Font("Gotham Bold", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.White
        Me.Button1.Location = New System.Drawing.Point(375, 462)
        Me.Button1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(241, 61)
        Me.Button1.TabIndex = 18654
        Me.Button1.Text = "CANCEL"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'T_Remarks
        '
        Me.T_Remarks.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Remarks.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Remarks.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Remarks.ForeColor = System.Drawing.Color.Black
        Me.T_Remarks.Location = New System.Drawing.Point(230, 329)
        Me.T_Remarks.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Remarks.Multiline = True
        Me.T_Remarks.Name = "T_Remarks"
        Me.T_Remarks.Size = New System.Drawing.Size(364, 84)
        Me.T_Remarks.TabIndex = 18659
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.Black
        Me.Label18.Location = New System.Drawing.Point(48, 335)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(95, 20)
        Me.Label18.TabIndex = 18658
        Me.Label18.Text = "REMARKS"
        '
        'Frm_Operations_Move_Amount_Supplier_To_Supplier
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(727, 551)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.T_Remarks)
        Me.Controls.Add(Me.T_Gold_995)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.B_RefNumber_Get)
        Me.Controls.Add(Me.T_AMOUNT_usd)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.T_To)
        Me.Controls.Add(Me.BP_Load_To)
        Me.Controls.Add(Me.T_From)
        Me.Controls.Add(Me.BP_Load_From)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Name = "Frm_Operations_Move_Amount_Supplier_To_Supplier"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Operations Move Amount Supplier To Supplier"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label8 As Label
    Friend WithEvents T_Gold_995 As TextBox
    Friend WithEvents Label5 As Label
    Friend WithEvents T_AMOUNT_usd As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents T_From As TextBox
    Friend WithEvents BP_Load_From As Button
    Friend WithEvents T_To As TextBox
    Friend WithEvents BP_Load_To As Button
    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents B_RefNumber_Get As Button
    Friend WithEvents Button1 As Button
    Friend WithEvents T_Remarks As TextBox
    Friend WithEvents Label18 As Label
End Class
