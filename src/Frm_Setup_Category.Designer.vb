<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Setup_Category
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Setup_Category))
        Me.B_Delete = New System.Windows.Forms.Button()
        Me.B_Update = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.DG1 = New System.Windows.Forms.DataGridView()
        Me.T_Category = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.DG = New System.Windows.Forms.DataGridView()
        Me.Column1 = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.T_Pre_Fix = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.CB_Other_Stock = New System.Windows.Forms.CheckBox()
        Me.T_VAT = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.CB_GROUP = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.CB_Tax_On_Net_Profit = New System.Windows.Forms.CheckBox()
        CType(Me.DG1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DG, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'B_Delete
        '
        Me.B_Delete.BackColor = System.Drawing.Color.Gray
        Me.B_Delete.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Delete.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.B_Delete.FlatAppearance.BorderSize = 0
        Me.B_Delete.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Delete.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Delete.ForeColor = System.Drawing.Color.White
        Me.B_Delete.Location = New System.Drawing.Point(1091, 212)
        Me.B_Delete.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.B_Delete.Name = "B_Delete"
        Me.B_Delete.Size = New System.Drawing.Size(185, 54)
        Me.B_Delete.TabIndex = 153
        Me.B_Delete.Text = "DELETE"
        Me.B_Delete.UseVisualStyleBackColor = True
        Me.B_Delete.Visible = False
        '
        'B_Update
        '
        Me.B_Update.BackColor = System.Drawing.Color.Gray
        Me.B_Update.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Update.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.B_Update.FlatAppearance.BorderSize = 0
        Me.B_Update.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Update.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Update.ForeColor = System.Drawing.Color.White
        Me.B_Update.Location = New System.Drawing.Point(1091, 136)
        Me.B_Update.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.B_Update.Name = "B_Update"
        Me.B_Update.Size = New System.Drawing.Size(185, 54)
        Me.B_Update.TabIndex = 152
        Me.B_Update.Text = "UPDATE"
        Me.B_Update.UseVisualStyleBackColor = True
        Me.B_Update.Visible = False
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.Gray
        Me.Button1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.Button1.FlatAppearance.BorderSize = 0
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.White
        Me.Button1.Location = New System.Drawing.Point(1091, 20)
        Me.Button1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(185, 54)
        Me.Button1.TabIndex = 151
        Me.Button1.Text = "ADD"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'DG1
        '
        Me.DG1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG1.Location = New System.Drawing.Point(128, 97)
        Me.DG1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.DG1.Name = "DG1"
        Me.DG1.RowHeadersWidth = 51
        Me.DG1.Size = New System.Drawing.Size(51, 65)
        Me.DG1.TabIndex = 150
        Me.DG1.Visible = False
        '
        'T_Category
        '
        Me.T_Category.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Category.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Category.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Category.ForeColor = System.Drawing.Color.Black
        Me.T_Category.Location = New System.Drawing.Point(19, 38)
        Me.T_Category.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Category.Name = "T_Category"
        Me.T_Category.Size = New System.Drawing.Size(230, 26)
        Me.T_Category.TabIndex = 147
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(16, 11)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(106, 20)
        Me.Label1.TabIndex = 148
        Me.Label1.Text = "CATEGORY"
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
        Me.DG.Location = New System.Drawing.Point(3, 140)
        Me.DG.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.DG.Name = "DG"
        Me.DG.RowHeadersVisible = False
        Me.DG.RowHeadersWidth = 51
        Me.DG.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DG.Size = New System.Drawing.Size(1009, 385)
        Me.DG.TabIndex = 158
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
        'T_Pre_Fix
        '
        Me.T_Pre_Fix.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Pre_Fix.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Pre_Fix.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Pre_Fix.ForeColor = System.Drawing.Color.Black
        Me.T_Pre_Fix.Location = New System.Drawing.Point(286, 38)
        Me.T_Pre_Fix.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Pre_Fix.Name = "T_Pre_Fix"
        Me.T_Pre_Fix.Size = New System.Drawing.Size(115, 26)
        Me.T_Pre_Fix.TabIndex = 159
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(294, 11)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(72, 20)
        Me.Label2.TabIndex = 160
        Me.Label2.Text = "PREFIX"
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.Gray
        Me.Button2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button2.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.Button2.FlatAppearance.BorderSize = 0
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button2.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.ForeColor = System.Drawing.Color.White
        Me.Button2.Location = New System.Drawing.Point(1091, 424)
        Me.Button2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(185, 54)
        Me.Button2.TabIndex = 1889
        Me.Button2.Text = "CLOSE"
        Me.Button2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button2.UseCompatibleTextRendering = True
        Me.Button2.UseVisualStyleBackColor = True
        '
        'CB_Other_Stock
        '
        Me.CB_Other_Stock.BackColor = System.Drawing.Color.Gray
        Me.CB_Other_Stock.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CB_Other_Stock.Font = New System.Drawing.Font("Gotham Bold", 7.2!)
        Me.CB_Other_Stock.ForeColor = System.Drawing.Color.White
        Me.CB_Other_Stock.Location = New System.Drawing.Point(849, 12)
        Me.CB_Other_Stock.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CB_Other_Stock.Name = "CB_Other_Stock"
        Me.CB_Other_Stock.Size = New System.Drawing.Size(181, 50)
        Me.CB_Other_Stock.TabIndex = 1890
        Me.CB_Other_Stock.Text = "OTHER STOCK"
        Me.CB_Other_Stock.UseVisualStyleBackColor = True
        '
        'T_VAT
        '
        Me.T_VAT.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_VAT.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_VAT.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_VAT.ForeColor = System.Drawing.Color.Black
        Me.T_VAT.Location = New System.Drawing.Point(440, 38)
        Me.T_VAT.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_VAT.Name = "T_VAT"
        Me.T_VAT.Size = New System.Drawing.Size(115, 26)
        Me.T_VAT.TabIndex = 1891
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(448, 11)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(62, 20)
        Me.Label3.TabIndex = 1892
        Me.Label3.Text = "VAT %"
        '
        'CB_GROUP
        '
        Me.CB_GROUP.BackColor = System.Drawing.Color.Gray
        Me.CB_GROUP.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_GROUP.ForeColor = System.Drawing.Color.White
        Me.CB_GROUP.FormattingEnabled = True
        Me.CB_GROUP.Items.AddRange(New Object() {"", "GOLD", "DIAMONDS", "STONES"})
        Me.CB_GROUP.Location = New System.Drawing.Point(588, 36)
        Me.CB_GROUP.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_GROUP.Name = "CB_GROUP"
        Me.CB_GROUP.Size = New System.Drawing.Size(178, 28)
        Me.CB_GROUP.TabIndex = 1893
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(586, 13)
        Me.Label6.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(72, 20)
        Me.Label6.TabIndex = 1894
        Me.Label6.Text = "GROUP"
        '
        'CB_Tax_On_Net_Profit
        '
        Me.CB_Tax_On_Net_Profit.BackColor = System.Drawing.Color.Gray
        Me.CB_Tax_On_Net_Profit.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CB_Tax_On_Net_Profit.Font = New System.Drawing.Font("Gotham Bold", 7.2!)
        Me.CB_Tax_On_Net_Profit.ForeColor = System.Drawing.Color.White
        Me.CB_Tax_On_Net_Profit.Location = New System.Drawing.Point(849, 70)
        Me.CB_Tax_On_Net_Profit.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CB_Tax_On_Net_Profit.Name = "CB_Tax_On_Net_Profit"
        Me.CB_Tax_On_Net_Profit.Size = New System.Drawing.Size(181, 50)
        Me.CB_Tax_On_Net_Profit.TabIndex = 1895
        Me.CB_Tax_On_Net_Profit.Text = "TAX ON NET PROFIT"
        Me.CB_Tax_On_Net_Profit.UseVisualStyleBackColor = True
        '
        'Frm_Setup_Category
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1321, 540)
        Me.Controls.Add(Me.CB_Tax_On_Net_Profit)
        Me.Controls.Add(Me.CB_GROUP)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.T_VAT)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.CB_Other_Stock)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.T_Pre_Fix)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.DG)
        Me.Controls.Add(Me.B_Delete)
        Me.Controls.Add(Me.B_Update)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.DG1)
        Me.Controls.Add(Me.T_Category)
        Me.Controls.Add(Me.Label1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "Frm_Setup_Category"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Setup -> Category"
        CType(Me.DG1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DG, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents B_Delete As System.Windows.Forms.Button
    Friend WithEvents B_Update As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents DG1 As System.Windows.Forms.DataGridView
    Friend WithEvents T_Category As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents DG As System.Windows.Forms.DataGridView
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents T_Pre_Fix As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents CB_Other_Stock As System.Windows.Forms.CheckBox
    Friend WithEvents T_VAT As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents CB_GROUP As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents CB_Tax_On_Net_Profit As System.Windows.Forms.CheckBox
End Class
