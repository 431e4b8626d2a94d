<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Operations_Print_Barcode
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Operations_Print_Barcode))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.CB_SubCategory = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.CB_Category = New System.Windows.Forms.ComboBox()
        Me.B_Print_Barcode = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.T_Selling_Price_Usd = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.T_Ref_Number = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.T_Qty_Print = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.L_Barcode = New System.Windows.Forms.Label()
        Me.L_Labor_Selling_Price = New System.Windows.Forms.Label()
        Me.DG_Temp = New System.Windows.Forms.DataGridView()
        CType(Me.DG_Temp, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(433, 29)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(90, 16)
        Me.Label1.TabIndex = 599
        Me.Label1.Text = "Sub Category"
        '
        'CB_SubCategory
        '
        Me.CB_SubCategory.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_SubCategory.ForeColor = System.Drawing.Color.Black
        Me.CB_SubCategory.FormattingEnabled = True
        Me.CB_SubCategory.Location = New System.Drawing.Point(433, 48)
        Me.CB_SubCategory.Name = "CB_SubCategory"
        Me.CB_SubCategory.Size = New System.Drawing.Size(231, 24)
        Me.CB_SubCategory.TabIndex = 598
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(44, 29)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(63, 16)
        Me.Label2.TabIndex = 597
        Me.Label2.Text = "Category"
        '
        'CB_Category
        '
        Me.CB_Category.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.CB_Category.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Category.ForeColor = System.Drawing.Color.Black
        Me.CB_Category.FormattingEnabled = True
        Me.CB_Category.Location = New System.Drawing.Point(44, 48)
        Me.CB_Category.Name = "CB_Category"
        Me.CB_Category.Size = New System.Drawing.Size(357, 24)
        Me.CB_Category.TabIndex = 596
        '
        'B_Print_Barcode
        '
        Me.B_Print_Barcode.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.B_Print_Barcode.FlatAppearance.BorderSize = 4
        Me.B_Print_Barcode.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Print_Barcode.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Print_Barcode.ForeColor = System.Drawing.Color.White
        Me.B_Print_Barcode.Location = New System.Drawing.Point(79, 329)
        Me.B_Print_Barcode.BackColor = System.Drawing.Color.Gray
        Me.B_Print_Barcode.Name = "B_Print_Barcode"
        Me.B_Print_Barcode.Size = New System.Drawing.Size(192, 41)
        Me.B_Print_Barcode.TabIndex = 600
        Me.B_Print_Barcode.Text = "Print Barcode"
        Me.B_Print_Barcode.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.White
        Me.Button1.Location = New System.Drawing.Point(508, 312)
        Me.Button1.BackColor = System.Drawing.Color.Gray
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(169, 68)
        Me.Button1.TabIndex = 1893
        Me.Button1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button1.UseCompatibleTextRendering = True
        Me.Button1.UseVisualStyleBackColor = True
        '
        'T_Selling_Price_Usd
        '
        Me.T_Selling_Price_Usd.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Selling_Price_Usd.ForeColor = System.Drawing.Color.Black
        Me.T_Selling_Price_Usd.Location = New System.Drawing.Point(307, 128)
        Me.T_Selling_Price_Usd.Name = "T_Selling_Price_Usd"
        Me.T_Selling_Price_Usd.Size = New System.Drawing.Size(188, 22)
        Me.T_Selling_Price_Usd.TabIndex = 1894
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(304, 109)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(191, 16)
        Me.Label5.TabIndex = 1895
        Me.Label5.Text = "Selling Labor Price USD /gram"
        '
        'T_Ref_Number
        '
        Me.T_Ref_Number.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Ref_Number.ForeColor = System.Drawing.Color.Black
        Me.T_Ref_Number.Location = New System.Drawing.Point(47, 128)
        Me.T_Ref_Number.Name = "T_Ref_Number"
        Me.T_Ref_Number.Size = New System.Drawing.Size(187, 22)
        Me.T_Ref_Number.TabIndex = 1896
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(44, 109)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(80, 16)
        Me.Label3.TabIndex = 1897
        Me.Label3.Text = "Ref Number"
        '
        'T_Qty_Print
        '
        Me.T_Qty_Print.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Qty_Print.ForeColor = System.Drawing.Color.Black
        Me.T_Qty_Print.Location = New System.Drawing.Point(590, 128)
        Me.T_Qty_Print.Name = "T_Qty_Print"
        Me.T_Qty_Print.Size = New System.Drawing.Size(74, 22)
        Me.T_Qty_Print.TabIndex = 1898
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(587, 109)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(77, 16)
        Me.Label4.TabIndex = 1899
        Me.Label4.Text = "Qty To Print"
        '
        'L_Barcode
        '
        Me.L_Barcode.AutoSize = True
        Me.L_Barcode.Font = New System.Drawing.Font("Free 3 of 9", 48.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Barcode.Location = New System.Drawing.Point(39, 214)
        Me.L_Barcode.Name = "L_Barcode"
        Me.L_Barcode.Size = New System.Drawing.Size(345, 48)
        Me.L_Barcode.TabIndex = 1900
        Me.L_Barcode.Text = "BR1100001-15-"
        Me.L_Barcode.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.L_Barcode.Visible = False
        '
        'L_Labor_Selling_Price
        '
        Me.L_Labor_Selling_Price.AutoSize = True
        Me.L_Labor_Selling_Price.Font = New System.Drawing.Font("Microsoft Sans Serif", 27.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Labor_Selling_Price.ForeColor = System.Drawing.Color.Green
        Me.L_Labor_Selling_Price.Location = New System.Drawing.Point(386, 214)
        Me.L_Labor_Selling_Price.Name = "L_Labor_Selling_Price"
        Me.L_Labor_Selling_Price.Size = New System.Drawing.Size(350, 42)
        Me.L_Labor_Selling_Price.TabIndex = 1901
        Me.L_Labor_Selling_Price.Text = "Labor Selling Price"
        Me.L_Labor_Selling_Price.Visible = False
        '
        'DG_Temp
        '
        Me.DG_Temp.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG_Temp.Location = New System.Drawing.Point(367, 183)
        Me.DG_Temp.Name = "DG_Temp"
        Me.DG_Temp.Size = New System.Drawing.Size(39, 26)
        Me.DG_Temp.TabIndex = 1902
        Me.DG_Temp.Visible = False
        '
        'Frm_Operations_Print_Barcode
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(773, 392)
        Me.Controls.Add(Me.DG_Temp)
        Me.Controls.Add(Me.L_Labor_Selling_Price)
        Me.Controls.Add(Me.L_Barcode)
        Me.Controls.Add(Me.T_Qty_Print)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.T_Ref_Number)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.T_Selling_Price_Usd)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.B_Print_Barcode)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.CB_SubCategory)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.CB_Category)
        Me.Name = "Frm_Operations_Print_Barcode"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Operations Print Barcode"
        CType(Me.DG_Temp, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents CB_SubCategory As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents CB_Category As System.Windows.Forms.ComboBox
    Friend WithEvents B_Print_Barcode As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents T_Selling_Price_Usd As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents T_Ref_Number As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents T_Qty_Print As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents L_Barcode As System.Windows.Forms.Label
    Friend WithEvents L_Labor_Selling_Price As System.Windows.Forms.Label
    Friend WithEvents DG_Temp As System.Windows.Forms.DataGridView
End Class
