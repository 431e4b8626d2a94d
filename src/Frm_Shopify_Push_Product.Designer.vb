<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Shopify_Push_Product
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.T_Product_Title = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.T_Product_Type = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.T_SKU = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.T_Selling_Price = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.T_Cost_Price = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.T_Qty = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.T_Image = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.T_Description = New System.Windows.Forms.TextBox()
        Me.PB_Gallery1 = New System.Windows.Forms.PictureBox()
        Me.B_Push = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        CType(Me.PB_Gallery1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(20, 20)
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "Title"
        Me.Label1.TabIndex = 0
        '
        'T_Product_Title
        '
        Me.T_Product_Title.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Product_Title.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Product_Title.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Product_Title.Location = New System.Drawing.Point(150, 18)
        Me.T_Product_Title.Name = "T_Product_Title"
        Me.T_Product_Title.Size = New System.Drawing.Size(300, 22)
        Me.T_Product_Title.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(20, 55)
        Me.Label2.Name = "Label2"
        Me.Label2.Text = "Product Type"
        Me.Label2.TabIndex = 2
        '
        'T_Product_Type
        '
        Me.T_Product_Type.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Product_Type.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Product_Type.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Product_Type.Location = New System.Drawing.Point(150, 53)
        Me.T_Product_Type.Name = "T_Product_Type"
        Me.T_Product_Type.Size = New System.Drawing.Size(300, 22)
        Me.T_Product_Type.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(20, 90)
        Me.Label3.Name = "Label3"
        Me.Label3.Text = "SKU"
        Me.Label3.TabIndex = 4
        '
        'T_SKU
        '
        Me.T_SKU.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_SKU.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_SKU.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_SKU.Location = New System.Drawing.Point(150, 88)
        Me.T_SKU.Name = "T_SKU"
        Me.T_SKU.Size = New System.Drawing.Size(300, 22)
        Me.T_SKU.TabIndex = 5
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(20, 125)
        Me.Label4.Name = "Label4"
        Me.Label4.Text = "Selling Price"
        Me.Label4.TabIndex = 6
        '
        'T_Selling_Price
        '
        Me.T_Selling_Price.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Selling_Price.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Selling_Price.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Selling_Price.Location = New System.Drawing.Point(150, 123)
        Me.T_Selling_Price.Name = "T_Selling_Price"
        Me.T_Selling_Price.Size = New System.Drawing.Size(140, 22)
        Me.T_Selling_Price.TabIndex = 7
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(20, 160)
        Me.Label5.Name = "Label5"
        Me.Label5.Text = "Cost Price"
        Me.Label5.TabIndex = 8
        '
        'T_Cost_Price
        '
        Me.T_Cost_Price.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Cost_Price.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Cost_Price.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Cost_Price.Location = New System.Drawing.Point(150, 158)
        Me.T_Cost_Price.Name = "T_Cost_Price"
        Me.T_Cost_Price.Size = New System.Drawing.Size(140, 22)
        Me.T_Cost_Price.TabIndex = 9
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(20, 195)
        Me.Label6.Name = "Label6"
        Me.Label6.Text = "Qty"
        Me.Label6.TabIndex = 10
        '
        'T_Qty
        '
        Me.T_Qty.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Qty.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Qty.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Qty.Location = New System.Drawing.Point(150, 193)
        Me.T_Qty.Name = "T_Qty"
        Me.T_Qty.Size = New System.Drawing.Size(140, 22)
        Me.T_Qty.TabIndex = 11
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(20, 230)
        Me.Label7.Name = "Label7"
        Me.Label7.Text = "Image"
        Me.Label7.TabIndex = 12
        '
        'T_Image
        '
        Me.T_Image.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Image.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Image.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Image.Location = New System.Drawing.Point(150, 228)
        Me.T_Image.Name = "T_Image"
        Me.T_Image.Size = New System.Drawing.Size(300, 22)
        Me.T_Image.TabIndex = 13
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(20, 265)
        Me.Label8.Name = "Label8"
        Me.Label8.Text = "Description"
        Me.Label8.TabIndex = 14
        '
        'T_Description
        '
        Me.T_Description.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Description.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Description.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Description.Location = New System.Drawing.Point(150, 263)
        Me.T_Description.Name = "T_Description"
        Me.T_Description.Multiline = True
        Me.T_Description.Size = New System.Drawing.Size(300, 160)
        Me.T_Description.TabIndex = 15
        '
        'PB_Gallery1
        '
        Me.PB_Gallery1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PB_Gallery1.Location = New System.Drawing.Point(480, 18)
        Me.PB_Gallery1.Name = "PB_Gallery1"
        Me.PB_Gallery1.Size = New System.Drawing.Size(280, 280)
        Me.PB_Gallery1.TabIndex = 16
        '
        'B_Push
        '
        Me.B_Push.BackColor = System.Drawing.Color.Gray
        Me.B_Push.FlatAppearance.BorderSize = 0
        Me.B_Push.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Push.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Push.ForeColor = System.Drawing.Color.White
        Me.B_Push.Location = New System.Drawing.Point(480, 440)
        Me.B_Push.Name = "B_Push"
        Me.B_Push.Size = New System.Drawing.Size(150, 45)
        Me.B_Push.Text = "Push To Website"
        Me.B_Push.TabIndex = 17
        '
        'Button4
        '
        Me.Button4.BackColor = System.Drawing.Color.Gray
        Me.Button4.FlatAppearance.BorderSize = 0
        Me.Button4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button4.ForeColor = System.Drawing.Color.White
        Me.Button4.Location = New System.Drawing.Point(641, 440)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(119, 45)
        Me.Button4.Text = "Close"
        Me.Button4.TabIndex = 18
        '
        'Frm_Shopify_Push_Product
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(780, 520)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.T_Product_Title)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.T_Product_Type)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.T_SKU)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.T_Selling_Price)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.T_Cost_Price)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.T_Qty)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.T_Image)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.T_Description)
        Me.Controls.Add(Me.PB_Gallery1)
        Me.Controls.Add(Me.B_Push)
        Me.Controls.Add(Me.Button4)
        Me.Name = "Frm_Shopify_Push_Product"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Push Product To Website"
        CType(Me.PB_Gallery1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents T_Product_Title As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents T_Product_Type As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents T_SKU As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents T_Selling_Price As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents T_Cost_Price As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents T_Qty As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents T_Image As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents T_Description As System.Windows.Forms.TextBox
    Friend WithEvents PB_Gallery1 As System.Windows.Forms.PictureBox
    Friend WithEvents B_Push As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
End Class
