<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Operations_Transfer_Inventory_To_Supplier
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Operations_Transfer_Inventory_To_Supplier))
        Me.Label3 = New System.Windows.Forms.Label()
        Me.T_S_Barcode = New System.Windows.Forms.TextBox()
        Me.T_Description = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.B_Retrieve = New System.Windows.Forms.Button()
        Me.T_Qty = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.T_Total_Cost_USD = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.T_Total_Cost_995 = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.BP_Load_Client = New System.Windows.Forms.Button()
        Me.T_Name = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.DG_Temp = New System.Windows.Forms.DataGridView()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.L_Warehouse = New System.Windows.Forms.Label()
        Me.CB_Warehouse = New System.Windows.Forms.ComboBox()
        Me.DG_MAIN = New System.Windows.Forms.DataGridView()
        Me.T_Transfer_995_Cost = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.T_Transfer_USD_Cost = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.T_Transfer_Qty = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        CType(Me.DG_Temp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DG_MAIN, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(263, 2)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(81, 20)
        Me.Label3.TabIndex = 1879
        Me.Label3.Text = "Barcode#"
        '
        'T_S_Barcode
        '
        Me.T_S_Barcode.BackColor = System.Drawing.Color.White
        Me.T_S_Barcode.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_S_Barcode.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_S_Barcode.ForeColor = System.Drawing.Color.Black
        Me.T_S_Barcode.Location = New System.Drawing.Point(266, 26)
        Me.T_S_Barcode.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_S_Barcode.Name = "T_S_Barcode"
        Me.T_S_Barcode.Size = New System.Drawing.Size(277, 26)
        Me.T_S_Barcode.TabIndex = 1878
        '
        'T_Description
        '
        Me.T_Description.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Description.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Description.ForeColor = System.Drawing.Color.Black
        Me.T_Description.Location = New System.Drawing.Point(18, 116)
        Me.T_Description.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Description.Name = "T_Description"
        Me.T_Description.ReadOnly = True
        Me.T_Description.Size = New System.Drawing.Size(365, 26)
        Me.T_Description.TabIndex = 1880
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Location = New System.Drawing.Point(16, 89)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(95, 20)
        Me.Label13.TabIndex = 1881
        Me.Label13.Text = "Description"
        '
        'B_Retrieve
        '
        Me.B_Retrieve.BackColor = System.Drawing.Color.Gray
        Me.B_Retrieve.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Retrieve.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.B_Retrieve.FlatAppearance.BorderSize = 0
        Me.B_Retrieve.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Retrieve.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Retrieve.ForeColor = System.Drawing.Color.White
        Me.B_Retrieve.Location = New System.Drawing.Point(569, 15)
        Me.B_Retrieve.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.B_Retrieve.Name = "B_Retrieve"
        Me.B_Retrieve.Size = New System.Drawing.Size(145, 50)
        Me.B_Retrieve.TabIndex = 18687
        Me.B_Retrieve.Text = "Retrieve"
        Me.B_Retrieve.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.B_Retrieve.UseCompatibleTextRendering = True
        Me.B_Retrieve.UseVisualStyleBackColor = True
        '
        'T_Qty
        '
        Me.T_Qty.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Qty.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Qty.ForeColor = System.Drawing.Color.Black
        Me.T_Qty.Location = New System.Drawing.Point(493, 116)
        Me.T_Qty.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Qty.Name = "T_Qty"
        Me.T_Qty.ReadOnly = True
        Me.T_Qty.Size = New System.Drawing.Size(71, 26)
        Me.T_Qty.TabIndex = 18688
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(488, 89)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(35, 20)
        Me.Label1.TabIndex = 18689
        Me.Label1.Text = "Qty"
        '
        'T_Total_Cost_USD
        '
        Me.T_Total_Cost_USD.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Total_Cost_USD.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Total_Cost_USD.ForeColor = System.Drawing.Color.Black
        Me.T_Total_Cost_USD.Location = New System.Drawing.Point(623, 116)
        Me.T_Total_Cost_USD.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Total_Cost_USD.Name = "T_Total_Cost_USD"
        Me.T_Total_Cost_USD.ReadOnly = True
        Me.T_Total_Cost_USD.Size = New System.Drawing.Size(196, 26)
        Me.T_Total_Cost_USD.TabIndex = 18690
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(618, 89)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(161, 20)
        Me.Label2.TabIndex = 18691
        Me.Label2.Text = "Original Money Cost"
        '
        'T_Total_Cost_995
        '
        Me.T_Total_Cost_995.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Total_Cost_995.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Total_Cost_995.ForeColor = System.Drawing.Color.Black
        Me.T_Total_Cost_995.Location = New System.Drawing.Point(853, 116)
        Me.T_Total_Cost_995.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Total_Cost_995.Name = "T_Total_Cost_995"
        Me.T_Total_Cost_995.ReadOnly = True
        Me.T_Total_Cost_995.Size = New System.Drawing.Size(196, 26)
        Me.T_Total_Cost_995.TabIndex = 18692
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(850, 89)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(135, 20)
        Me.Label4.TabIndex = 18693
        Me.Label4.Text = "Orignal 995 Cost"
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
        Me.BP_Load_Client.Location = New System.Drawing.Point(371, 197)
        Me.BP_Load_Client.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BP_Load_Client.Name = "BP_Load_Client"
        Me.BP_Load_Client.Size = New System.Drawing.Size(55, 48)
        Me.BP_Load_Client.TabIndex = 18698
        Me.BP_Load_Client.UseVisualStyleBackColor = False
        '
        'T_Name
        '
        Me.T_Name.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Name.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Name.ForeColor = System.Drawing.Color.Black
        Me.T_Name.Location = New System.Drawing.Point(19, 208)
        Me.T_Name.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Name.Name = "T_Name"
        Me.T_Name.Size = New System.Drawing.Size(341, 26)
        Me.T_Name.TabIndex = 18696
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label16.ForeColor = System.Drawing.Color.Black
        Me.Label16.Location = New System.Drawing.Point(16, 182)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(119, 20)
        Me.Label16.TabIndex = 18697
        Me.Label16.Text = "Supplier Name"
        '
        'DG_Temp
        '
        Me.DG_Temp.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG_Temp.Location = New System.Drawing.Point(808, 4)
        Me.DG_Temp.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.DG_Temp.Name = "DG_Temp"
        Me.DG_Temp.RowHeadersWidth = 51
        Me.DG_Temp.Size = New System.Drawing.Size(51, 50)
        Me.DG_Temp.TabIndex = 18695
        Me.DG_Temp.Visible = False
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.Gray
        Me.Button2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button2.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.Button2.FlatAppearance.BorderSize = 0
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.ForeColor = System.Drawing.Color.White
        Me.Button2.Location = New System.Drawing.Point(43, 374)
        Me.Button2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(263, 50)
        Me.Button2.TabIndex = 18699
        Me.Button2.Text = "Save && New"
        Me.Button2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button2.UseCompatibleTextRendering = True
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.Color.Gray
        Me.Button3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button3.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.Button3.FlatAppearance.BorderSize = 0
        Me.Button3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.ForeColor = System.Drawing.Color.White
        Me.Button3.Location = New System.Drawing.Point(371, 374)
        Me.Button3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(263, 50)
        Me.Button3.TabIndex = 18700
        Me.Button3.Text = "Save && Close"
        Me.Button3.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button3.UseCompatibleTextRendering = True
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.BackColor = System.Drawing.Color.Gray
        Me.Button4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button4.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.Button4.FlatAppearance.BorderSize = 0
        Me.Button4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button4.ForeColor = System.Drawing.Color.White
        Me.Button4.Location = New System.Drawing.Point(738, 374)
        Me.Button4.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(263, 50)
        Me.Button4.TabIndex = 18701
        Me.Button4.Text = "Close"
        Me.Button4.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button4.UseCompatibleTextRendering = True
        Me.Button4.UseVisualStyleBackColor = True
        '
        'L_Warehouse
        '
        Me.L_Warehouse.AutoSize = True
        Me.L_Warehouse.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Warehouse.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.L_Warehouse.Location = New System.Drawing.Point(43, 4)
        Me.L_Warehouse.Name = "L_Warehouse"
        Me.L_Warehouse.Size = New System.Drawing.Size(103, 20)
        Me.L_Warehouse.TabIndex = 18702
        Me.L_Warehouse.Text = "Warehouse"
        '
        'CB_Warehouse
        '
        Me.CB_Warehouse.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.CB_Warehouse.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Warehouse.ForeColor = System.Drawing.Color.Black
        Me.CB_Warehouse.FormattingEnabled = True
        Me.CB_Warehouse.Location = New System.Drawing.Point(30, 26)
        Me.CB_Warehouse.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CB_Warehouse.Name = "CB_Warehouse"
        Me.CB_Warehouse.Size = New System.Drawing.Size(199, 28)
        Me.CB_Warehouse.TabIndex = 18703
        '
        'DG_MAIN
        '
        Me.DG_MAIN.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG_MAIN.Location = New System.Drawing.Point(881, 4)
        Me.DG_MAIN.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.DG_MAIN.Name = "DG_MAIN"
        Me.DG_MAIN.RowHeadersWidth = 51
        Me.DG_MAIN.Size = New System.Drawing.Size(154, 50)
        Me.DG_MAIN.TabIndex = 18704
        Me.DG_MAIN.Visible = False
        '
        'T_Transfer_995_Cost
        '
        Me.T_Transfer_995_Cost.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Transfer_995_Cost.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Transfer_995_Cost.ForeColor = System.Drawing.Color.Black
        Me.T_Transfer_995_Cost.Location = New System.Drawing.Point(853, 208)
        Me.T_Transfer_995_Cost.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Transfer_995_Cost.Name = "T_Transfer_995_Cost"
        Me.T_Transfer_995_Cost.Size = New System.Drawing.Size(196, 26)
        Me.T_Transfer_995_Cost.TabIndex = 18709
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(850, 181)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(144, 20)
        Me.Label5.TabIndex = 18710
        Me.Label5.Text = "Transfer 995 Cost"
        '
        'T_Transfer_USD_Cost
        '
        Me.T_Transfer_USD_Cost.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Transfer_USD_Cost.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Transfer_USD_Cost.ForeColor = System.Drawing.Color.Black
        Me.T_Transfer_USD_Cost.Location = New System.Drawing.Point(623, 208)
        Me.T_Transfer_USD_Cost.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Transfer_USD_Cost.Name = "T_Transfer_USD_Cost"
        Me.T_Transfer_USD_Cost.Size = New System.Drawing.Size(196, 26)
        Me.T_Transfer_USD_Cost.TabIndex = 18707
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(626, 182)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(166, 20)
        Me.Label6.TabIndex = 18708
        Me.Label6.Text = "Transfer Money Cost"
        '
        'T_Transfer_Qty
        '
        Me.T_Transfer_Qty.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Transfer_Qty.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Transfer_Qty.ForeColor = System.Drawing.Color.Black
        Me.T_Transfer_Qty.Location = New System.Drawing.Point(493, 208)
        Me.T_Transfer_Qty.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Transfer_Qty.Name = "T_Transfer_Qty"
        Me.T_Transfer_Qty.Size = New System.Drawing.Size(71, 26)
        Me.T_Transfer_Qty.TabIndex = 18705
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(488, 181)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(98, 20)
        Me.Label7.TabIndex = 18706
        Me.Label7.Text = "TransferQty"
        '
        'Frm_Operations_Transfer_Inventory_To_Supplier
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1083, 474)
        Me.Controls.Add(Me.T_Transfer_995_Cost)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.T_Transfer_USD_Cost)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.T_Transfer_Qty)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.DG_MAIN)
        Me.Controls.Add(Me.L_Warehouse)
        Me.Controls.Add(Me.CB_Warehouse)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.BP_Load_Client)
        Me.Controls.Add(Me.T_Name)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.DG_Temp)
        Me.Controls.Add(Me.T_Total_Cost_995)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.T_Total_Cost_USD)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.T_Qty)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.B_Retrieve)
        Me.Controls.Add(Me.T_Description)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.T_S_Barcode)
        Me.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Name = "Frm_Operations_Transfer_Inventory_To_Supplier"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Transfer Inventory To Supplier"
        CType(Me.DG_Temp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DG_MAIN, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label3 As Label
    Friend WithEvents T_S_Barcode As TextBox
    Friend WithEvents T_Description As TextBox
    Friend WithEvents Label13 As Label
    Friend WithEvents B_Retrieve As Button
    Friend WithEvents T_Qty As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents T_Total_Cost_USD As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents T_Total_Cost_995 As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents BP_Load_Client As Button
    Friend WithEvents T_Name As TextBox
    Friend WithEvents Label16 As Label
    Friend WithEvents DG_Temp As DataGridView
    Friend WithEvents Button2 As Button
    Friend WithEvents Button3 As Button
    Friend WithEvents Button4 As Button
    Friend WithEvents L_Warehouse As Label
    Friend WithEvents CB_Warehouse As ComboBox
    Friend WithEvents DG_MAIN As DataGridView
    Friend WithEvents T_Transfer_995_Cost As TextBox
    Friend WithEvents Label5 As Label
    Friend WithEvents T_Transfer_USD_Cost As TextBox
    Friend WithEvents Label6 As Label
    Friend WithEvents T_Transfer_Qty As TextBox
    Friend WithEvents Label7 As Label
End Class
