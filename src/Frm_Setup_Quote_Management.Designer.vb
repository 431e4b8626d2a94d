<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Setup_Quote_Management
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
Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Setup_Quote_Management))
Me.DG = New System.Windows.Forms.DataGridView()
Me.Column1 = New System.Windows.Forms.DataGridViewButtonColumn()
Me.B_Update = New System.Windows.Forms.Button()
Me.Button1 = New System.Windows.Forms.Button()
Me.Button4 = New System.Windows.Forms.Button()
Me.B_Delete = New System.Windows.Forms.Button()
Me.DG1 = New System.Windows.Forms.DataGridView()
Me.T_Quote = New System.Windows.Forms.TextBox()
Me.Label1 = New System.Windows.Forms.Label()
CType(Me.DG, System.ComponentModel.ISupportInitialize).BeginInit()
CType(Me.DG1, System.ComponentModel.ISupportInitialize).BeginInit()
Me.SuspendLayout()
'
'DG
'
Me.DG.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.ColumnHeader
Me.DG.BackgroundColor = System.Drawing.Color.White
Me.DG.BorderStyle = System.Windows.Forms.BorderStyle.None
Me.DG.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
Me.DG.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1})
DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
DataGridViewCellStyle5.BackColor = System.Drawing.Color.White
DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
DataGridViewCellStyle5.ForeColor = System.Drawing.Color.Black
DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
Me.DG.DefaultCellStyle = DataGridViewCellStyle5
Me.DG.Location = New System.Drawing.Point(12, 137)
Me.DG.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
Me.DG.Name = "DG"
Me.DG.RowHeadersVisible = False
Me.DG.RowHeadersWidth = 51
Me.DG.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
Me.DG.Size = New System.Drawing.Size(851, 395)
Me.DG.TabIndex = 182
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
'B_Update
'
Me.B_Update.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
Me.B_Update.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
Me.B_Update.FlatAppearance.BorderSize = 0
Me.B_Update.FlatStyle = System.Windows.Forms.FlatStyle.Flat
Me.B_Update.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.B_Update.ForeColor = System.Drawing.Color.White
Me.B_Update.Location = New System.Drawing.Point(869, 137)
Me.B_Update.BackColor = System.Drawing.Color.Gray
Me.B_Update.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
Me.B_Update.Name = "B_Update"
Me.B_Update.Size = New System.Drawing.Size(159, 55)
Me.B_Update.TabIndex = 179
Me.B_Update.Text = "UPDATE"
Me.B_Update.UseVisualStyleBackColor = True
Me.B_Update.Visible = False
'
'Button1
'
Me.Button1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
Me.Button1.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
Me.Button1.FlatAppearance.BorderSize = 0
Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
Me.Button1.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.Button1.ForeColor = System.Drawing.Color.White
Me.Button1.Location = New System.Drawing.Point(869, 25)
Me.Button1.BackColor = System.Drawing.Color.Gray
Me.Button1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
Me.Button1.Name = "Button1"
Me.Button1.Size = New System.Drawing.Size(159, 55)
Me.Button1.TabIndex = 178
Me.Button1.Text = "ADD"
Me.Button1.UseVisualStyleBackColor = True
'
'Button4
'
Me.Button4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
Me.Button4.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
Me.Button4.FlatAppearance.BorderSize = 0
Me.Button4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
Me.Button4.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.Button4.ForeColor = System.Drawing.Color.White
Me.Button4.Location = New System.Drawing.Point(869, 477)
Me.Button4.BackColor = System.Drawing.Color.Gray
Me.Button4.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
Me.Button4.Name = "Button4"
Me.Button4.Size = New System.Drawing.Size(159, 55)
Me.Button4.TabIndex = 181
Me.Button4.Text = "CLOSE"
Me.Button4.UseVisualStyleBackColor = True
'
'B_Delete
'
Me.B_Delete.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
Me.B_Delete.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
Me.B_Delete.FlatAppearance.BorderSize = 0
Me.B_Delete.FlatStyle = System.Windows.Forms.FlatStyle.Flat
Me.B_Delete.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.B_Delete.ForeColor = System.Drawing.Color.White
Me.B_Delete.Location = New System.Drawing.Point(869, 200)
Me.B_Delete.BackColor = System.Drawing.Color.Gray
Me.B_Delete.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
Me.B_Delete.Name = "B_Delete"
Me.B_Delete.Size = New System.Drawing.Size(159, 55)
Me.B_Delete.TabIndex = 180
Me.B_Delete.Text = "DELETE"
Me.B_Delete.UseVisualStyleBackColor = True
Me.B_Delete.Visible = False
'
'DG1
'
Me.DG1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
Me.DG1.Location = New System.Drawing.Point(812, 64)
Me.DG1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
Me.DG1.Name = "DG1"
Me.DG1.RowHeadersWidth = 51
Me.DG1.Size = New System.Drawing.Size(51, 65)
Me.DG1.TabIndex = 177
Me.DG1.Visible = False
'
'T_Quote
'
Me.T_Quote.BackColor = System.Drawing.Color.WhiteSmoke
Me.T_Quote.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
Me.T_Quote.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
Me.T_Quote.ForeColor = System.Drawing.Color.Black
Me.T_Quote.Location = New System.Drawing.Point(12, 39)
Me.T_Quote.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
Me.T_Quote.Multiline = True
Me.T_Quote.Name = "T_Quote"
Me.T_Quote.Size = New System.Drawing.Size(738, 90)
Me.T_Quote.TabIndex = 175
'
'Label1
'
Me.Label1.AutoSize = True
Me.Label1.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.Label1.ForeColor = System.Drawing.Color.Black
Me.Label1.Location = New System.Drawing.Point(10, 10)
Me.Label1.Name = "Label1"
Me.Label1.Size = New System.Drawing.Size(129, 20)
Me.Label1.TabIndex = 176
Me.Label1.Text = "QUOTE LINE 1"
'
'Frm_Setup_Quote_Management
'
Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
Me.BackColor = System.Drawing.Color.White
Me.ClientSize = New System.Drawing.Size(1060, 597)
Me.Controls.Add(Me.DG)
Me.Controls.Add(Me.B_Update)
Me.Controls.Add(Me.Button1)
Me.Controls.Add(Me.Button4)
Me.Controls.Add(Me.B_Delete)
Me.Controls.Add(Me.DG1)
Me.Controls.Add(Me.T_Quote)
Me.Controls.Add(Me.Label1)
Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
Me.Name = "Frm_Setup_Quote_Management"
Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
Me.Text = "Setup Quote Management"
CType(Me.DG, System.ComponentModel.ISupportInitialize).EndInit()
CType(Me.DG1, System.ComponentModel.ISupportInitialize).EndInit()
Me.ResumeLayout(False)
Me.PerformLayout()

End Sub
    Friend WithEvents DG As System.Windows.Forms.DataGridView
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents B_Update As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents B_Delete As System.Windows.Forms.Button
    Friend WithEvents DG1 As System.Windows.Forms.DataGridView
    Friend WithEvents T_Quote As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
End Class
