<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Manufacturing_Setup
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Manufacturing_Setup))
        Me.DG = New System.Windows.Forms.DataGridView()
        Me.Column1 = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.T_Description = New System.Windows.Forms.TextBox()
        Me.DG1 = New System.Windows.Forms.DataGridView()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.T_Group_Name = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.RB_Gold = New System.Windows.Forms.RadioButton()
        Me.RB_Other = New System.Windows.Forms.RadioButton()
        Me.B_Delete = New System.Windows.Forms.Button()
        Me.B_Update = New System.Windows.Forms.Button()
        Me.B_Add = New System.Windows.Forms.Button()
        Me.B_Close = New System.Windows.Forms.Button()
        Me.T_Weight = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.RB_Stones = New System.Windows.Forms.RadioButton()
        Me.T_Carats = New System.Windows.Forms.TextBox()
        Me.L_Carats = New System.Windows.Forms.Label()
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
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DG.DefaultCellStyle = DataGridViewCellStyle1
        Me.DG.Location = New System.Drawing.Point(3, 153)
        Me.DG.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.DG.Name = "DG"
        Me.DG.RowHeadersVisible = False
        Me.DG.RowHeadersWidth = 51
        Me.DG.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DG.Size = New System.Drawing.Size(1035, 443)
        Me.DG.TabIndex = 174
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
        'T_Description
        '
        Me.T_Description.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Description.ForeColor = System.Drawing.Color.Black
        Me.T_Description.Location = New System.Drawing.Point(13, 46)
        Me.T_Description.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.T_Description.Name = "T_Description"
        Me.T_Description.Size = New System.Drawing.Size(333, 27)
        Me.T_Description.TabIndex = 167
        '
        'DG1
        '
        Me.DG1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG1.Location = New System.Drawing.Point(100, 110)
        Me.DG1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.DG1.Name = "DG1"
        Me.DG1.RowHeadersWidth = 51
        Me.DG1.Size = New System.Drawing.Size(52, 65)
        Me.DG1.TabIndex = 169
        Me.DG1.Visible = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(13, 22)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(148, 20)
        Me.Label1.TabIndex = 168
        Me.Label1.Text = "Item Description"
        '
        'T_Group_Name
        '
        Me.T_Group_Name.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Group_Name.ForeColor = System.Drawing.Color.Black
        Me.T_Group_Name.Location = New System.Drawing.Point(388, 46)
        Me.T_Group_Name.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.T_Group_Name.Name = "T_Group_Name"
        Me.T_Group_Name.Size = New System.Drawing.Size(259, 27)
        Me.T_Group_Name.TabIndex = 175
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(395, 22)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(114, 20)
        Me.Label2.TabIndex = 176
        Me.Label2.Text = "Group Name"
        '
        'RB_Gold
        '
        Me.RB_Gold.AutoSize = True
        Me.RB_Gold.Font = New System.Drawing.Font("Tahoma", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RB_Gold.Location = New System.Drawing.Point(677, 11)
        Me.RB_Gold.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.RB_Gold.Name = "RB_Gold"
        Me.RB_Gold.Size = New System.Drawing.Size(117, 25)
        Me.RB_Gold.TabIndex = 177
        Me.RB_Gold.TabStop = True
        Me.RB_Gold.Text = "Gold Item"
        Me.RB_Gold.UseVisualStyleBackColor = True
        '
        'RB_Other
        '
        Me.RB_Other.AutoSize = True
        Me.RB_Other.Font = New System.Drawing.Font("Tahoma", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RB_Other.Location = New System.Drawing.Point(677, 88)
        Me.RB_Other.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.RB_Other.Name = "RB_Other"
        Me.RB_Other.Size = New System.Drawing.Size(125, 25)
        Me.RB_Other.TabIndex = 178
        Me.RB_Other.TabStop = True
        Me.RB_Other.Text = "Other Item"
        Me.RB_Other.UseVisualStyleBackColor = True
        '
        'B_Delete
        '
        Me.B_Delete.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Delete.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.B_Delete.FlatAppearance.BorderSize = 0
        Me.B_Delete.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Delete.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Delete.ForeColor = System.Drawing.Color.White
        Me.B_Delete.Location = New System.Drawing.Point(1331, 200)
        Me.B_Delete.BackColor = System.Drawing.Color.Gray
        Me.B_Delete.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.B_Delete.Name = "B_Delete"
        Me.B_Delete.Size = New System.Drawing.Size(159, 58)
        Me.B_Delete.TabIndex = 172
        Me.B_Delete.Text = "Delete"
        Me.B_Delete.UseVisualStyleBackColor = True
        Me.B_Delete.Visible = False
        '
        'B_Update
        '
        Me.B_Update.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Update.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.B_Update.FlatAppearance.BorderSize = 0
        Me.B_Update.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Update.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Update.ForeColor = System.Drawing.Color.White
        Me.B_Update.Location = New System.Drawing.Point(1151, 200)
        Me.B_Update.BackColor = System.Drawing.Color.Gray
        Me.B_Update.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.B_Update.Name = "B_Update"
        Me.B_Update.Size = New System.Drawing.Size(159, 58)
        Me.B_Update.TabIndex = 171
        Me.B_Update.Text = "Update"
        Me.B_Update.UseVisualStyleBackColor = True
        Me.B_Update.Visible = False
        '
        'B_Add
        '
        Me.B_Add.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Add.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.B_Add.FlatAppearance.BorderSize = 0
        Me.B_Add.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Add.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Add.ForeColor = System.Drawing.Color.White
        Me.B_Add.Location = New System.Drawing.Point(1241, 117)
        Me.B_Add.BackColor = System.Drawing.Color.Gray
        Me.B_Add.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.B_Add.Name = "B_Add"
        Me.B_Add.Size = New System.Drawing.Size(159, 58)
        Me.B_Add.TabIndex = 170
        Me.B_Add.Text = "Add"
        Me.B_Add.UseVisualStyleBackColor = True
        '
        'B_Close
        '
        Me.B_Close.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Close.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.B_Close.FlatAppearance.BorderSize = 0
        Me.B_Close.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Close.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Close.ForeColor = System.Drawing.Color.White
        Me.B_Close.Location = New System.Drawing.Point(1241, 557)
        Me.B_Close.BackColor = System.Drawing.Color.Gray
        Me.B_Close.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.B_Close.Name = "B_Close"
        Me.B_Close.Size = New System.Drawing.Size(159, 58)
        Me.B_Close.TabIndex = 173
        Me.B_Close.Text = "Close"
        Me.B_Close.UseVisualStyleBackColor = True
        '
        'T_Weight
        '
        Me.T_Weight.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Weight.ForeColor = System.Drawing.Color.Black
        Me.T_Weight.Location = New System.Drawing.Point(1035, 46)
        Me.T_Weight.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.T_Weight.Name = "T_Weight"
        Me.T_Weight.Size = New System.Drawing.Size(151, 27)
        Me.T_Weight.TabIndex = 179
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(1063, 23)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(67, 20)
        Me.Label3.TabIndex = 180
        Me.Label3.Text = "Weight"
        '
        'RB_Stones
        '
        Me.RB_Stones.AutoSize = True
        Me.RB_Stones.Font = New System.Drawing.Font("Tahoma", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RB_Stones.Location = New System.Drawing.Point(677, 50)
        Me.RB_Stones.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.RB_Stones.Name = "RB_Stones"
        Me.RB_Stones.Size = New System.Drawing.Size(168, 25)
        Me.RB_Stones.TabIndex = 181
        Me.RB_Stones.TabStop = True
        Me.RB_Stones.Text = "Precious Stones"
        Me.RB_Stones.UseVisualStyleBackColor = True
        '
        'T_Carats
        '
        Me.T_Carats.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Carats.ForeColor = System.Drawing.Color.Black
        Me.T_Carats.Location = New System.Drawing.Point(907, 46)
        Me.T_Carats.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Carats.Name = "T_Carats"
        Me.T_Carats.Size = New System.Drawing.Size(80, 27)
        Me.T_Carats.TabIndex = 182
        '
        'L_Carats
        '
        Me.L_Carats.AutoSize = True
        Me.L_Carats.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Carats.ForeColor = System.Drawing.Color.Black
        Me.L_Carats.Location = New System.Drawing.Point(925, 23)
        Me.L_Carats.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.L_Carats.Name = "L_Carats"
        Me.L_Carats.Size = New System.Drawing.Size(28, 20)
        Me.L_Carats.TabIndex = 183
        Me.L_Carats.Text = "Ct"
        '
        'Frm_Manufacturing_Setup
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1512, 753)
        Me.Controls.Add(Me.T_Carats)
        Me.Controls.Add(Me.L_Carats)
        Me.Controls.Add(Me.RB_Stones)
        Me.Controls.Add(Me.T_Weight)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.RB_Other)
        Me.Controls.Add(Me.RB_Gold)
        Me.Controls.Add(Me.T_Group_Name)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.DG)
        Me.Controls.Add(Me.B_Delete)
        Me.Controls.Add(Me.B_Update)
        Me.Controls.Add(Me.B_Add)
        Me.Controls.Add(Me.T_Description)
        Me.Controls.Add(Me.B_Close)
        Me.Controls.Add(Me.DG1)
        Me.Controls.Add(Me.Label1)
        Me.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.Name = "Frm_Manufacturing_Setup"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Manufacturing Setup"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.DG, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DG1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents DG As System.Windows.Forms.DataGridView
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents B_Delete As System.Windows.Forms.Button
    Friend WithEvents B_Update As System.Windows.Forms.Button
    Friend WithEvents B_Add As System.Windows.Forms.Button
    Friend WithEvents T_Description As System.Windows.Forms.TextBox
    Friend WithEvents B_Close As System.Windows.Forms.Button
    Friend WithEvents DG1 As System.Windows.Forms.DataGridView
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents T_Group_Name As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents RB_Gold As System.Windows.Forms.RadioButton
    Friend WithEvents RB_Other As System.Windows.Forms.RadioButton
    Friend WithEvents T_Weight As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents RB_Stones As System.Windows.Forms.RadioButton
    Friend WithEvents T_Carats As System.Windows.Forms.TextBox
    Friend WithEvents L_Carats As Label
End Class
