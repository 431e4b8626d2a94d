<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class Frm_Setup_Products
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.DG1 = New System.Windows.Forms.DataGridView()
        Me.DG = New System.Windows.Forms.DataGridView()
        Me.Column1 = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.T_Products = New System.Windows.Forms.TextBox()
        Me.B_Delete = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.B_Update = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.T_Loss_Percentage = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.T_Labor_Per_Gram = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.T_Allow_Type = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.T_Alloy_Price_Per_Gram = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.CB_Default_Purity = New System.Windows.Forms.ComboBox()
        CType(Me.DG1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DG, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Button4
        '
        Me.Button4.BackColor = System.Drawing.Color.Gray
        Me.Button4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button4.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.Button4.FlatAppearance.BorderSize = 0
        Me.Button4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button4.ForeColor = System.Drawing.Color.White
        Me.Button4.Location = New System.Drawing.Point(1132, 619)
        Me.Button4.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(213, 52)
        Me.Button4.TabIndex = 178
        Me.Button4.Text = "Close"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'DG1
        '
        Me.DG1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG1.Location = New System.Drawing.Point(115, 199)
        Me.DG1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.DG1.Name = "DG1"
        Me.DG1.RowHeadersWidth = 51
        Me.DG1.Size = New System.Drawing.Size(59, 65)
        Me.DG1.TabIndex = 174
        Me.DG1.Visible = False
        '
        'DG
        '
        Me.DG.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.ColumnHeader
        Me.DG.BackgroundColor = System.Drawing.Color.White
        Me.DG.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DG.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1})
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DG.DefaultCellStyle = DataGridViewCellStyle1
        Me.DG.Location = New System.Drawing.Point(17, 150)
        Me.DG.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.DG.Name = "DG"
        Me.DG.RowHeadersVisible = False
        Me.DG.RowHeadersWidth = 51
        Me.DG.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DG.Size = New System.Drawing.Size(1092, 585)
        Me.DG.TabIndex = 173
        '
        'Column1
        '
        Me.Column1.HeaderText = ""
        Me.Column1.MinimumWidth = 6
        Me.Column1.Name = "Column1"
        Me.Column1.Text = "Select Item"
        Me.Column1.UseColumnTextForButtonValue = True
        Me.Column1.Width = 25
        '
        'T_Products
        '
        Me.T_Products.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Products.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Products.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Products.ForeColor = System.Drawing.Color.Black
        Me.T_Products.Location = New System.Drawing.Point(19, 38)
        Me.T_Products.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Products.Name = "T_Products"
        Me.T_Products.Size = New System.Drawing.Size(395, 26)
        Me.T_Products.TabIndex = 171
        '
        'B_Delete
        '
        Me.B_Delete.BackColor = System.Drawing.Color.Gray
        Me.B_Delete.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Delete.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.B_Delete.FlatAppearance.BorderSize = 0
        Me.B_Delete.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Delete.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Delete.ForeColor = System.Drawing.Color.White
        Me.B_Delete.Location = New System.Drawing.Point(1132, 358)
        Me.B_Delete.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.B_Delete.Name = "B_Delete"
        Me.B_Delete.Size = New System.Drawing.Size(213, 52)
        Me.B_Delete.TabIndex = 177
        Me.B_Delete.Text = "Delete"
        Me.B_Delete.UseVisualStyleBackColor = True
        Me.B_Delete.Visible = False
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.Gray
        Me.Button1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.Button1.FlatAppearance.BorderSize = 0
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.White
        Me.Button1.Location = New System.Drawing.Point(1132, 154)
        Me.Button1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(213, 52)
        Me.Button1.TabIndex = 175
        Me.Button1.Text = "Add"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'B_Update
        '
        Me.B_Update.BackColor = System.Drawing.Color.Gray
        Me.B_Update.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Update.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.B_Update.FlatAppearance.BorderSize = 0
        Me.B_Update.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Update.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Update.ForeColor = System.Drawing.Color.White
        Me.B_Update.Location = New System.Drawing.Point(1132, 272)
        Me.B_Update.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.B_Update.Name = "B_Update"
        Me.B_Update.Size = New System.Drawing.Size(213, 52)
        Me.B_Update.TabIndex = 176
        Me.B_Update.Text = "Update"
        Me.B_Update.UseVisualStyleBackColor = True
        Me.B_Update.Visible = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(13, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(116, 20)
        Me.Label1.TabIndex = 172
        Me.Label1.Text = "Product Name"
        '
        'T_Loss_Percentage
        '
        Me.T_Loss_Percentage.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Loss_Percentage.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Loss_Percentage.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Loss_Percentage.ForeColor = System.Drawing.Color.Black
        Me.T_Loss_Percentage.Location = New System.Drawing.Point(425, 38)
        Me.T_Loss_Percentage.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Loss_Percentage.Name = "T_Loss_Percentage"
        Me.T_Loss_Percentage.Size = New System.Drawing.Size(181, 26)
        Me.T_Loss_Percentage.TabIndex = 179
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(420, 12)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(66, 20)
        Me.Label2.TabIndex = 180
        Me.Label2.Text = "Loss %"
        '
        'T_Labor_Per_Gram
        '
        Me.T_Labor_Per_Gram.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Labor_Per_Gram.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Labor_Per_Gram.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Labor_Per_Gram.ForeColor = System.Drawing.Color.Black
        Me.T_Labor_Per_Gram.Location = New System.Drawing.Point(617, 38)
        Me.T_Labor_Per_Gram.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Labor_Per_Gram.Name = "T_Labor_Per_Gram"
        Me.T_Labor_Per_Gram.Size = New System.Drawing.Size(162, 26)
        Me.T_Labor_Per_Gram.TabIndex = 181
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(612, 12)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(130, 20)
        Me.Label3.TabIndex = 182
        Me.Label3.Text = "Labor Per Gram"
        '
        'T_Allow_Type
        '
        Me.T_Allow_Type.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Allow_Type.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Allow_Type.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Allow_Type.ForeColor = System.Drawing.Color.Black
        Me.T_Allow_Type.Location = New System.Drawing.Point(20, 107)
        Me.T_Allow_Type.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Allow_Type.Name = "T_Allow_Type"
        Me.T_Allow_Type.Size = New System.Drawing.Size(395, 26)
        Me.T_Allow_Type.TabIndex = 183
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(15, 81)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(86, 20)
        Me.Label4.TabIndex = 184
        Me.Label4.Text = "Alloy Type"
        '
        'T_Alloy_Price_Per_Gram
        '
        Me.T_Alloy_Price_Per_Gram.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Alloy_Price_Per_Gram.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Alloy_Price_Per_Gram.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Alloy_Price_Per_Gram.ForeColor = System.Drawing.Color.Black
        Me.T_Alloy_Price_Per_Gram.Location = New System.Drawing.Point(427, 107)
        Me.T_Alloy_Price_Per_Gram.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Alloy_Price_Per_Gram.Name = "T_Alloy_Price_Per_Gram"
        Me.T_Alloy_Price_Per_Gram.Size = New System.Drawing.Size(179, 26)
        Me.T_Alloy_Price_Per_Gram.TabIndex = 185
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(421, 81)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(167, 20)
        Me.Label5.TabIndex = 186
        Me.Label5.Text = "Alloy Price Per Gram"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(613, 81)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(111, 20)
        Me.Label6.TabIndex = 188
        Me.Label6.Text = "Default Purity"
        '
        'CB_Default_Purity
        '
        Me.CB_Default_Purity.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Default_Purity.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.CB_Default_Purity.ForeColor = System.Drawing.Color.Black
        Me.CB_Default_Purity.FormattingEnabled = True
        Me.CB_Default_Purity.Items.AddRange(New Object() {"995", "18K", "14K", "21K", "22K", "24K", "Silver 925", "Silver 980", "Silver 995", "Copper", "Other"})
        Me.CB_Default_Purity.Location = New System.Drawing.Point(619, 107)
        Me.CB_Default_Purity.Margin = New System.Windows.Forms.Padding(5, 5, 5, 5)
        Me.CB_Default_Purity.Name = "CB_Default_Purity"
        Me.CB_Default_Purity.Size = New System.Drawing.Size(160, 27)
        Me.CB_Default_Purity.TabIndex = 18773
        '
        'Frm_Setup_Products
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1399, 748)
        Me.Controls.Add(Me.CB_Default_Purity)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.T_Alloy_Price_Per_Gram)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.T_Allow_Type)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.T_Labor_Per_Gram)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.T_Loss_Percentage)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.DG1)
        Me.Controls.Add(Me.DG)
        Me.Controls.Add(Me.T_Products)
        Me.Controls.Add(Me.B_Delete)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.B_Update)
        Me.Controls.Add(Me.Label1)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "Frm_Setup_Products"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Setup Products"
        CType(Me.DG1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DG, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Button4 As Button
    Friend WithEvents DG1 As DataGridView
    Friend WithEvents DG As DataGridView
    Friend WithEvents Column1 As DataGridViewButtonColumn
    Friend WithEvents T_Products As TextBox
    Friend WithEvents B_Delete As Button
    Friend WithEvents Button1 As Button
    Friend WithEvents B_Update As Button
    Friend WithEvents Label1 As Label
    Friend WithEvents T_Loss_Percentage As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents T_Labor_Per_Gram As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents T_Allow_Type As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents T_Alloy_Price_Per_Gram As TextBox
    Friend WithEvents Label5 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents CB_Default_Purity As System.Windows.Forms.ComboBox
End Class
