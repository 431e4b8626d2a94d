<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Setup_Stone_Accounts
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
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Setup_Stone_Accounts))
        Me.DG = New System.Windows.Forms.DataGridView()
        Me.Column1 = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.L_ID = New System.Windows.Forms.Label()
        Me.T_ID = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.T_Name = New System.Windows.Forms.TextBox()
        Me.B_Delete = New System.Windows.Forms.Button()
        Me.B_Update = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.B_Add = New System.Windows.Forms.Button()
        CType(Me.DG, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DG
        '
        Me.DG.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.ColumnHeader
        Me.DG.BackgroundColor = System.Drawing.Color.White
        Me.DG.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DG.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1})
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DG.DefaultCellStyle = DataGridViewCellStyle3
        Me.DG.Location = New System.Drawing.Point(-2, 161)
        Me.DG.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.DG.Name = "DG"
        Me.DG.RowHeadersVisible = False
        Me.DG.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DG.Size = New System.Drawing.Size(749, 428)
        Me.DG.TabIndex = 1910
        '
        'Column1
        '
        Me.Column1.HeaderText = ""
        Me.Column1.Name = "Column1"
        Me.Column1.Text = "Select Item"
        Me.Column1.UseColumnTextForButtonValue = True
        Me.Column1.Width = 25
        '
        'L_ID
        '
        Me.L_ID.AutoSize = True
        Me.L_ID.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_ID.ForeColor = System.Drawing.Color.Black
        Me.L_ID.Location = New System.Drawing.Point(22, 24)
        Me.L_ID.Name = "L_ID"
        Me.L_ID.Size = New System.Drawing.Size(92, 20)
        Me.L_ID.TabIndex = 1908
        Me.L_ID.Text = "Account ID"
        '
        'T_ID
        '
        Me.T_ID.BackColor = System.Drawing.Color.White
        Me.T_ID.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.T_ID.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_ID.ForeColor = System.Drawing.Color.Black
        Me.T_ID.Location = New System.Drawing.Point(131, 25)
        Me.T_ID.Margin = New System.Windows.Forms.Padding(5, 5, 5, 5)
        Me.T_ID.Name = "T_ID"
        Me.T_ID.Size = New System.Drawing.Size(170, 19)
        Me.T_ID.TabIndex = 1909
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(12, 80)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(119, 20)
        Me.Label1.TabIndex = 1907
        Me.Label1.Text = "Account Name"
        '
        'T_Name
        '
        Me.T_Name.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Name.ForeColor = System.Drawing.Color.Black
        Me.T_Name.Location = New System.Drawing.Point(160, 80)
        Me.T_Name.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Name.Name = "T_Name"
        Me.T_Name.Size = New System.Drawing.Size(298, 26)
        Me.T_Name.TabIndex = 1902
        '
        'B_Delete
        '
        Me.B_Delete.BackColor = System.Drawing.Color.Gray
        Me.B_Delete.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.B_Delete.FlatAppearance.BorderSize = 4
        Me.B_Delete.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Delete.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Delete.ForeColor = System.Drawing.Color.White
        Me.B_Delete.Location = New System.Drawing.Point(797, 161)
        Me.B_Delete.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.B_Delete.Name = "B_Delete"
        Me.B_Delete.Size = New System.Drawing.Size(177, 46)
        Me.B_Delete.TabIndex = 1905
        Me.B_Delete.Text = "Delete"
        Me.B_Delete.UseVisualStyleBackColor = False
        Me.B_Delete.Visible = False
        '
        'B_Update
        '
        Me.B_Update.BackColor = System.Drawing.Color.Gray
        Me.B_Update.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.B_Update.FlatAppearance.BorderSize = 4
        Me.B_Update.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Update.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Update.ForeColor = System.Drawing.Color.White
        Me.B_Update.Location = New System.Drawing.Point(797, 95)
        Me.B_Update.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.B_Update.Name = "B_Update"
        Me.B_Update.Size = New System.Drawing.Size(177, 46)
        Me.B_Update.TabIndex = 1904
        Me.B_Update.Text = "Update"
        Me.B_Update.UseVisualStyleBackColor = False
        Me.B_Update.Visible = False
        '
        'Button1
        '
        Me.Button1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.White
        Me.Button1.Location = New System.Drawing.Point(777, 506)
        Me.Button1.BackColor = System.Drawing.Color.Gray
        Me.Button1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(197, 84)
        Me.Button1.TabIndex = 1906
        Me.Button1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button1.UseCompatibleTextRendering = True
        Me.Button1.UseVisualStyleBackColor = True
        '
        'B_Add
        '
        Me.B_Add.BackColor = System.Drawing.Color.Gray
        Me.B_Add.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.B_Add.FlatAppearance.BorderSize = 4
        Me.B_Add.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Add.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Add.ForeColor = System.Drawing.Color.White
        Me.B_Add.Location = New System.Drawing.Point(797, 26)
        Me.B_Add.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.B_Add.Name = "B_Add"
        Me.B_Add.Size = New System.Drawing.Size(177, 46)
        Me.B_Add.TabIndex = 1903
        Me.B_Add.Text = "Add"
        Me.B_Add.UseVisualStyleBackColor = False
        '
        'Frm_Setup_Stone_Accounts
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1055, 654)
        Me.Controls.Add(Me.DG)
        Me.Controls.Add(Me.L_ID)
        Me.Controls.Add(Me.T_ID)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.T_Name)
        Me.Controls.Add(Me.B_Delete)
        Me.Controls.Add(Me.B_Update)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.B_Add)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "Frm_Setup_Stone_Accounts"
        Me.Text = "Frm_Setup_Stone_Accounts"
        CType(Me.DG, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents DG As DataGridView
    Friend WithEvents Column1 As DataGridViewButtonColumn
    Friend WithEvents L_ID As Label
    Friend WithEvents T_ID As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents T_Name As TextBox
    Friend WithEvents B_Delete As Button
    Friend WithEvents B_Update As Button
    Friend WithEvents Button1 As Button
    Friend WithEvents B_Add As Button
End Class
