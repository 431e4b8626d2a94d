<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Operations_Transfer_Money_Between_Clients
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Operations_Transfer_Money_Between_Clients))
        Me.BP_Load_Client = New System.Windows.Forms.Button()
        Me.T_Client_From = New System.Windows.Forms.TextBox()
        Me.BP_utton1 = New System.Windows.Forms.Button()
        Me.T_Client_To = New System.Windows.Forms.TextBox()
        Me.T_Balance_Client_From = New System.Windows.Forms.TextBox()
        Me.T_Balance_Client_To = New System.Windows.Forms.TextBox()
        Me.L_Order_Number = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.T_Amount = New System.Windows.Forms.TextBox()
        Me.B_Proceed = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.L_Warehouse = New System.Windows.Forms.Label()
        Me.CB_Warehouse = New System.Windows.Forms.ComboBox()
        Me.DG_TEMP = New System.Windows.Forms.DataGridView()
        CType(Me.DG_TEMP, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BP_Load_Client
        '
        Me.BP_Load_Client.BackColor = System.Drawing.Color.Transparent
        Me.BP_Load_Client.BackgroundImage = CType(resources.GetObject("BP_Load_Client.BackgroundImage"), System.Drawing.Image)
        Me.BP_Load_Client.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BP_Load_Client.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BP_Load_Client.FlatAppearance.BorderSize = 0
        Me.BP_Load_Client.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BP_Load_Client.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BP_Load_Client.ForeColor = System.Drawing.Color.Black
        Me.BP_Load_Client.Location = New System.Drawing.Point(330, 135)
        Me.BP_Load_Client.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.BP_Load_Client.Name = "BP_Load_Client"
        Me.BP_Load_Client.Size = New System.Drawing.Size(51, 37)
        Me.BP_Load_Client.TabIndex = 18632
        Me.BP_Load_Client.UseVisualStyleBackColor = False
        '
        'T_Client_From
        '
        Me.T_Client_From.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Client_From.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Client_From.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Client_From.ForeColor = System.Drawing.Color.Black
        Me.T_Client_From.Location = New System.Drawing.Point(14, 146)
        Me.T_Client_From.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Client_From.Name = "T_Client_From"
        Me.T_Client_From.Size = New System.Drawing.Size(289, 26)
        Me.T_Client_From.TabIndex = 18631
        '
        'BP_utton1
        '
        Me.BP_utton1.BackColor = System.Drawing.Color.Transparent
        Me.BP_utton1.BackgroundImage = CType(resources.GetObject("BP_utton1.BackgroundImage"), System.Drawing.Image)
        Me.BP_utton1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BP_utton1.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BP_utton1.FlatAppearance.BorderSize = 0
        Me.BP_utton1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BP_utton1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BP_utton1.ForeColor = System.Drawing.Color.Black
        Me.BP_utton1.Location = New System.Drawing.Point(921, 140)
        Me.BP_utton1.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.BP_utton1.Name = "BP_utton1"
        Me.BP_utton1.Size = New System.Drawing.Size(51, 37)
        Me.BP_utton1.TabIndex = 18634
        Me.BP_utton1.UseVisualStyleBackColor = False
        '
        'T_Client_To
        '
        Me.T_Client_To.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Client_To.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Client_To.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Client_To.ForeColor = System.Drawing.Color.Black
        Me.T_Client_To.Location = New System.Drawing.Point(599, 146)
        Me.T_Client_To.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Client_To.Name = "T_Client_To"
        Me.T_Client_To.Size = New System.Drawing.Size(289, 26)
        Me.T_Client_To.TabIndex = 18633
        '
        'T_Balance_Client_From
        '
        Me.T_Balance_Client_From.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Balance_Client_From.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Balance_Client_From.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Balance_Client_From.ForeColor = System.Drawing.Color.Black
        Me.T_Balance_Client_From.Location = New System.Drawing.Point(14, 217)
        Me.T_Balance_Client_From.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Balance_Client_From.Name = "T_Balance_Client_From"
        Me.T_Balance_Client_From.Size = New System.Drawing.Size(289, 26)
        Me.T_Balance_Client_From.TabIndex = 18635
        '
        'T_Balance_Client_To
        '
        Me.T_Balance_Client_To.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Balance_Client_To.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Balance_Client_To.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Balance_Client_To.ForeColor = System.Drawing.Color.Black
        Me.T_Balance_Client_To.Location = New System.Drawing.Point(599, 217)
        Me.T_Balance_Client_To.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Balance_Client_To.Name = "T_Balance_Client_To"
        Me.T_Balance_Client_To.Size = New System.Drawing.Size(289, 26)
        Me.T_Balance_Client_To.TabIndex = 18636
        '
        'L_Order_Number
        '
        Me.L_Order_Number.AutoSize = True
        Me.L_Order_Number.BackColor = System.Drawing.Color.White
        Me.L_Order_Number.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Order_Number.ForeColor = System.Drawing.Color.Black
        Me.L_Order_Number.Location = New System.Drawing.Point(14, 122)
        Me.L_Order_Number.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.L_Order_Number.Name = "L_Order_Number"
        Me.L_Order_Number.Size = New System.Drawing.Size(230, 20)
        Me.L_Order_Number.TabIndex = 18637
        Me.L_Order_Number.Text = "TRANSFER FROM CLIENT"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.White
        Me.Label1.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(595, 122)
        Me.Label1.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(202, 20)
        Me.Label1.TabIndex = 18638
        Me.Label1.Text = "TRANSFER TO CLIENT"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.White
        Me.Label2.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(14, 193)
        Me.Label2.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(185, 20)
        Me.Label2.TabIndex = 18639
        Me.Label2.Text = "CURRENT BALANCE"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.White
        Me.Label3.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(595, 193)
        Me.Label3.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(185, 20)
        Me.Label3.TabIndex = 18640
        Me.Label3.Text = "CURRENT BALANCE"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.White
        Me.Label4.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(14, 291)
        Me.Label4.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(216, 20)
        Me.Label4.TabIndex = 18642
        Me.Label4.Text = "AMOUNT TO TRANSFER"
        '
        'T_Amount
        '
        Me.T_Amount.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Amount.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Amount.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Amount.ForeColor = System.Drawing.Color.Black
        Me.T_Amount.Location = New System.Drawing.Point(14, 315)
        Me.T_Amount.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Amount.Name = "T_Amount"
        Me.T_Amount.Size = New System.Drawing.Size(289, 26)
        Me.T_Amount.TabIndex = 18641
        '
        'B_Proceed
        '
        Me.B_Proceed.BackColor = System.Drawing.Color.Gray
        Me.B_Proceed.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Proceed.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Proceed.FlatAppearance.BorderSize = 0
        Me.B_Proceed.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Proceed.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Proceed.ForeColor = System.Drawing.Color.White
        Me.B_Proceed.Location = New System.Drawing.Point(599, 291)
        Me.B_Proceed.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.B_Proceed.Name = "B_Proceed"
        Me.B_Proceed.Size = New System.Drawing.Size(289, 55)
        Me.B_Proceed.TabIndex = 18643
        Me.B_Proceed.Text = "TRANSFER"
        Me.B_Proceed.UseVisualStyleBackColor = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.White
        Me.Label5.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(24, 19)
        Me.Label5.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(347, 20)
        Me.Label5.TabIndex = 18644
        Me.Label5.Text = "TRANSFER MONEY BETWEEN CLIENTS"
        '
        'L_Warehouse
        '
        Me.L_Warehouse.AutoSize = True
        Me.L_Warehouse.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Warehouse.ForeColor = System.Drawing.Color.Black
        Me.L_Warehouse.Location = New System.Drawing.Point(598, 22)
        Me.L_Warehouse.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.L_Warehouse.Name = "L_Warehouse"
        Me.L_Warehouse.Size = New System.Drawing.Size(124, 20)
        Me.L_Warehouse.TabIndex = 18686
        Me.L_Warehouse.Text = "WAREHOUSE"
        '
        'CB_Warehouse
        '
        Me.CB_Warehouse.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.CB_Warehouse.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Warehouse.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Warehouse.ForeColor = System.Drawing.Color.Black
        Me.CB_Warehouse.FormattingEnabled = True
        Me.CB_Warehouse.Location = New System.Drawing.Point(599, 43)
        Me.CB_Warehouse.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_Warehouse.Name = "CB_Warehouse"
        Me.CB_Warehouse.Size = New System.Drawing.Size(289, 28)
        Me.CB_Warehouse.TabIndex = 18687
        '
        'DG_TEMP
        '
        Me.DG_TEMP.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG_TEMP.Location = New System.Drawing.Point(482, 344)
        Me.DG_TEMP.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.DG_TEMP.Name = "DG_TEMP"
        Me.DG_TEMP.RowHeadersWidth = 57
        Me.DG_TEMP.Size = New System.Drawing.Size(53, 30)
        Me.DG_TEMP.TabIndex = 18688
        Me.DG_TEMP.Visible = False
        '
        'Frm_Operations_Transfer_Money_Between_Clients
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1008, 397)
        Me.Controls.Add(Me.DG_TEMP)
        Me.Controls.Add(Me.L_Warehouse)
        Me.Controls.Add(Me.CB_Warehouse)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.B_Proceed)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.T_Amount)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.L_Order_Number)
        Me.Controls.Add(Me.T_Balance_Client_To)
        Me.Controls.Add(Me.T_Balance_Client_From)
        Me.Controls.Add(Me.BP_utton1)
        Me.Controls.Add(Me.T_Client_To)
        Me.Controls.Add(Me.BP_Load_Client)
        Me.Controls.Add(Me.T_Client_From)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Frm_Operations_Transfer_Money_Between_Clients"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Transfer Money Between Clients"
        CType(Me.DG_TEMP, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents BP_Load_Client As Button
    Friend WithEvents T_Client_From As TextBox
    Friend WithEvents BP_utton1 As Button
    Friend WithEvents T_Client_To As TextBox
    Friend WithEvents T_Balance_Client_From As TextBox
    Friend WithEvents T_Balance_Client_To As TextBox
    Friend WithEvents L_Order_Number As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents T_Amount As TextBox
    Friend WithEvents B_Proceed As Button
    Friend WithEvents Label5 As Label
    Friend WithEvents L_Warehouse As Label
    Friend WithEvents CB_Warehouse As ComboBox
    Friend WithEvents DG_TEMP As DataGridView
End Class
