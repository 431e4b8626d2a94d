<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Operations_Gems_Dispatch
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Operations_Gems_Dispatch))
        Me.Label3 = New System.Windows.Forms.Label()
        Me.T_BARCODE = New System.Windows.Forms.TextBox()
        Me.T_Modified_Carat_Weight = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.B_Deduct_Qty = New System.Windows.Forms.Button()
        Me.B_Add_QTY = New System.Windows.Forms.Button()
        Me.T_Qty = New System.Windows.Forms.TextBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.L_Warehouse = New System.Windows.Forms.Label()
        Me.CB_Warehouse = New System.Windows.Forms.ComboBox()
        Me.T_NAME = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.T_NOTES = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.L_old_carat = New System.Windows.Forms.Label()
        Me.L_old_stones_qty = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.CB_Employee = New System.Windows.Forms.ComboBox()
        Me.B_SEND_TO_EMPLOYEE = New System.Windows.Forms.Button()
        Me.B_RETURN_FROM_EMPLOYEE = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(13, 25)
        Me.Label3.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(102, 20)
        Me.Label3.TabIndex = 1972
        Me.Label3.Text = "BARCODE#"
        '
        'T_BARCODE
        '
        Me.T_BARCODE.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_BARCODE.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_BARCODE.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_BARCODE.ForeColor = System.Drawing.Color.Black
        Me.T_BARCODE.Location = New System.Drawing.Point(14, 49)
        Me.T_BARCODE.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_BARCODE.Name = "T_BARCODE"
        Me.T_BARCODE.Size = New System.Drawing.Size(230, 26)
        Me.T_BARCODE.TabIndex = 1971
        '
        'T_Modified_Carat_Weight
        '
        Me.T_Modified_Carat_Weight.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Modified_Carat_Weight.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Modified_Carat_Weight.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Modified_Carat_Weight.ForeColor = System.Drawing.Color.Black
        Me.T_Modified_Carat_Weight.Location = New System.Drawing.Point(427, 49)
        Me.T_Modified_Carat_Weight.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Modified_Carat_Weight.Name = "T_Modified_Carat_Weight"
        Me.T_Modified_Carat_Weight.Size = New System.Drawing.Size(103, 26)
        Me.T_Modified_Carat_Weight.TabIndex = 18696
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!)
        Me.Label21.ForeColor = System.Drawing.Color.Black
        Me.Label21.Location = New System.Drawing.Point(423, 25)
        Me.Label21.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(65, 20)
        Me.Label21.TabIndex = 18695
        Me.Label21.Text = "CARAT"
        '
        'B_Deduct_Qty
        '
        Me.B_Deduct_Qty.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Deduct_Qty.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.B_Deduct_Qty.FlatAppearance.BorderSize = 0
        Me.B_Deduct_Qty.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Deduct_Qty.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.B_Deduct_Qty.ForeColor = System.Drawing.Color.White
        Me.B_Deduct_Qty.Location = New System.Drawing.Point(802, 154)
        Me.B_Deduct_Qty.BackColor = System.Drawing.Color.Gray
        Me.B_Deduct_Qty.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.B_Deduct_Qty.Name = "B_Deduct_Qty"
        Me.B_Deduct_Qty.Size = New System.Drawing.Size(230, 50)
        Me.B_Deduct_Qty.TabIndex = 18694
        Me.B_Deduct_Qty.Text = "RETURN ITEM"
        Me.B_Deduct_Qty.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.B_Deduct_Qty.UseCompatibleTextRendering = True
        Me.B_Deduct_Qty.UseVisualStyleBackColor = True
        '
        'B_Add_QTY
        '
        Me.B_Add_QTY.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Add_QTY.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.B_Add_QTY.FlatAppearance.BorderSize = 0
        Me.B_Add_QTY.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Add_QTY.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.B_Add_QTY.ForeColor = System.Drawing.Color.White
        Me.B_Add_QTY.Location = New System.Drawing.Point(547, 154)
        Me.B_Add_QTY.BackColor = System.Drawing.Color.Gray
        Me.B_Add_QTY.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.B_Add_QTY.Name = "B_Add_QTY"
        Me.B_Add_QTY.Size = New System.Drawing.Size(230, 50)
        Me.B_Add_QTY.TabIndex = 18691
        Me.B_Add_QTY.Text = "SEND ITEM"
        Me.B_Add_QTY.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.B_Add_QTY.UseCompatibleTextRendering = True
        Me.B_Add_QTY.UseVisualStyleBackColor = True
        '
        'T_Qty
        '
        Me.T_Qty.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Qty.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Qty.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Qty.ForeColor = System.Drawing.Color.Black
        Me.T_Qty.Location = New System.Drawing.Point(280, 49)
        Me.T_Qty.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Qty.Name = "T_Qty"
        Me.T_Qty.Size = New System.Drawing.Size(119, 26)
        Me.T_Qty.TabIndex = 18693
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!)
        Me.Label31.ForeColor = System.Drawing.Color.Black
        Me.Label31.Location = New System.Drawing.Point(275, 26)
        Me.Label31.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(115, 20)
        Me.Label31.TabIndex = 18692
        Me.Label31.Text = "STONES QTY"
        '
        'L_Warehouse
        '
        Me.L_Warehouse.AutoSize = True
        Me.L_Warehouse.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Warehouse.ForeColor = System.Drawing.Color.Black
        Me.L_Warehouse.Location = New System.Drawing.Point(543, 25)
        Me.L_Warehouse.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.L_Warehouse.Name = "L_Warehouse"
        Me.L_Warehouse.Size = New System.Drawing.Size(119, 20)
        Me.L_Warehouse.TabIndex = 18760
        Me.L_Warehouse.Text = "WAREHOUSE"
        '
        'CB_Warehouse
        '
        Me.CB_Warehouse.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.CB_Warehouse.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Warehouse.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Warehouse.ForeColor = System.Drawing.Color.Black
        Me.CB_Warehouse.FormattingEnabled = True
        Me.CB_Warehouse.Location = New System.Drawing.Point(545, 49)
        Me.CB_Warehouse.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_Warehouse.Name = "CB_Warehouse"
        Me.CB_Warehouse.Size = New System.Drawing.Size(230, 28)
        Me.CB_Warehouse.TabIndex = 18761
        '
        'T_NAME
        '
        Me.T_NAME.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_NAME.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_NAME.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_NAME.ForeColor = System.Drawing.Color.Black
        Me.T_NAME.Location = New System.Drawing.Point(799, 49)
        Me.T_NAME.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_NAME.Name = "T_NAME"
        Me.T_NAME.Size = New System.Drawing.Size(233, 26)
        Me.T_NAME.TabIndex = 18763
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!)
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(795, 25)
        Me.Label1.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(57, 20)
        Me.Label1.TabIndex = 18762
        Me.Label1.Text = "NAME"
        '
        'T_NOTES
        '
        Me.T_NOTES.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_NOTES.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_NOTES.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_NOTES.ForeColor = System.Drawing.Color.Black
        Me.T_NOTES.Location = New System.Drawing.Point(1061, 49)
        Me.T_NOTES.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_NOTES.Multiline = True
        Me.T_NOTES.Name = "T_NOTES"
        Me.T_NOTES.Size = New System.Drawing.Size(277, 139)
        Me.T_NOTES.TabIndex = 18765
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!)
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(1057, 25)
        Me.Label2.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(163, 20)
        Me.Label2.TabIndex = 18764
        Me.Label2.Text = "NOTES / REMARKS"
        '
        'Button1
        '
        Me.Button1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.Button1.FlatAppearance.BorderSize = 0
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.Button1.ForeColor = System.Drawing.Color.White
        Me.Button1.Location = New System.Drawing.Point(1061, 317)
        Me.Button1.BackColor = System.Drawing.Color.Gray
        Me.Button1.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(230, 50)
        Me.Button1.TabIndex = 18766
        Me.Button1.Text = "CLOSE"
        Me.Button1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button1.UseCompatibleTextRendering = True
        Me.Button1.UseVisualStyleBackColor = True
        '
        'L_old_carat
        '
        Me.L_old_carat.AutoSize = True
        Me.L_old_carat.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!)
        Me.L_old_carat.ForeColor = System.Drawing.Color.Black
        Me.L_old_carat.Location = New System.Drawing.Point(14, 101)
        Me.L_old_carat.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.L_old_carat.Name = "L_old_carat"
        Me.L_old_carat.Size = New System.Drawing.Size(106, 20)
        Me.L_old_carat.TabIndex = 18767
        Me.L_old_carat.Text = "OLD CARAT"
        '
        'L_old_stones_qty
        '
        Me.L_old_stones_qty.AutoSize = True
        Me.L_old_stones_qty.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!)
        Me.L_old_stones_qty.ForeColor = System.Drawing.Color.Black
        Me.L_old_stones_qty.Location = New System.Drawing.Point(14, 131)
        Me.L_old_stones_qty.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.L_old_stones_qty.Name = "L_old_stones_qty"
        Me.L_old_stones_qty.Size = New System.Drawing.Size(156, 20)
        Me.L_old_stones_qty.TabIndex = 18768
        Me.L_old_stones_qty.Text = "OLD STONES QTY"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(12, 317)
        Me.Label4.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(100, 20)
        Me.Label4.TabIndex = 18769
        Me.Label4.Text = "EMPLOYEE"
        '
        'CB_Employee
        '
        Me.CB_Employee.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.CB_Employee.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Employee.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Employee.ForeColor = System.Drawing.Color.Black
        Me.CB_Employee.FormattingEnabled = True
        Me.CB_Employee.Location = New System.Drawing.Point(14, 341)
        Me.CB_Employee.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_Employee.Name = "CB_Employee"
        Me.CB_Employee.Size = New System.Drawing.Size(230, 28)
        Me.CB_Employee.TabIndex = 18770
        '
        'B_SEND_TO_EMPLOYEE
        '
        Me.B_SEND_TO_EMPLOYEE.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_SEND_TO_EMPLOYEE.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.B_SEND_TO_EMPLOYEE.FlatAppearance.BorderSize = 0
        Me.B_SEND_TO_EMPLOYEE.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_SEND_TO_EMPLOYEE.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.B_SEND_TO_EMPLOYEE.ForeColor = System.Drawing.Color.White
        Me.B_SEND_TO_EMPLOYEE.Location = New System.Drawing.Point(547, 319)
        Me.B_SEND_TO_EMPLOYEE.BackColor = System.Drawing.Color.Gray
        Me.B_SEND_TO_EMPLOYEE.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.B_SEND_TO_EMPLOYEE.Name = "B_SEND_TO_EMPLOYEE"
        Me.B_SEND_TO_EMPLOYEE.Size = New System.Drawing.Size(230, 50)
        Me.B_SEND_TO_EMPLOYEE.TabIndex = 18771
        Me.B_SEND_TO_EMPLOYEE.Text = "SEND TO EMPLOYEE"
        Me.B_SEND_TO_EMPLOYEE.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.B_SEND_TO_EMPLOYEE.UseCompatibleTextRendering = True
        Me.B_SEND_TO_EMPLOYEE.UseVisualStyleBackColor = True
        '
        'B_RETURN_FROM_EMPLOYEE
        '
        Me.B_RETURN_FROM_EMPLOYEE.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_RETURN_FROM_EMPLOYEE.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.B_RETURN_FROM_EMPLOYEE.FlatAppearance.BorderSize = 0
        Me.B_RETURN_FROM_EMPLOYEE.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_RETURN_FROM_EMPLOYEE.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.B_RETURN_FROM_EMPLOYEE.ForeColor = System.Drawing.Color.White
        Me.B_RETURN_FROM_EMPLOYEE.Location = New System.Drawing.Point(802, 319)
        Me.B_RETURN_FROM_EMPLOYEE.BackColor = System.Drawing.Color.Gray
        Me.B_RETURN_FROM_EMPLOYEE.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.B_RETURN_FROM_EMPLOYEE.Name = "B_RETURN_FROM_EMPLOYEE"
        Me.B_RETURN_FROM_EMPLOYEE.Size = New System.Drawing.Size(230, 50)
        Me.B_RETURN_FROM_EMPLOYEE.TabIndex = 18772
        Me.B_RETURN_FROM_EMPLOYEE.Text = "RETURN FROM EMPLOYEE"
        Me.B_RETURN_FROM_EMPLOYEE.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.B_RETURN_FROM_EMPLOYEE.UseCompatibleTextRendering = True
        Me.B_RETURN_FROM_EMPLOYEE.UseVisualStyleBackColor = True
        '
        'Frm_Operations_Gems_Dispatch
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.ClientSize = New System.Drawing.Size(1350, 547)
        Me.Controls.Add(Me.B_RETURN_FROM_EMPLOYEE)
        Me.Controls.Add(Me.B_SEND_TO_EMPLOYEE)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.CB_Employee)
        Me.Controls.Add(Me.L_old_stones_qty)
        Me.Controls.Add(Me.L_old_carat)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.T_NOTES)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.T_NAME)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.L_Warehouse)
        Me.Controls.Add(Me.CB_Warehouse)
        Me.Controls.Add(Me.T_Modified_Carat_Weight)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.B_Deduct_Qty)
        Me.Controls.Add(Me.B_Add_QTY)
        Me.Controls.Add(Me.T_Qty)
        Me.Controls.Add(Me.Label31)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.T_BARCODE)
        Me.Name = "Frm_Operations_Gems_Dispatch"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Gems Dispatch"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label3 As Label
    Friend WithEvents T_BARCODE As TextBox
    Friend WithEvents T_Modified_Carat_Weight As TextBox
    Friend WithEvents Label21 As Label
    Friend WithEvents B_Deduct_Qty As Button
    Friend WithEvents B_Add_QTY As Button
    Friend WithEvents T_Qty As TextBox
    Friend WithEvents Label31 As Label
    Friend WithEvents L_Warehouse As Label
    Friend WithEvents CB_Warehouse As ComboBox
    Friend WithEvents T_NAME As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents T_NOTES As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents Button1 As Button
    Friend WithEvents L_old_carat As Label
    Friend WithEvents L_old_stones_qty As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents CB_Employee As ComboBox
    Friend WithEvents B_SEND_TO_EMPLOYEE As Button
    Friend WithEvents B_RETURN_FROM_EMPLOYEE As Button
End Class
