<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Setup_Inventory_Warehouses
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Setup_Inventory_Warehouses))
        Me.DG = New System.Windows.Forms.DataGridView()
        Me.Column1 = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.B_Delete = New System.Windows.Forms.Button()
        Me.B_Update = New System.Windows.Forms.Button()
        Me.B_Add = New System.Windows.Forms.Button()
        Me.T_Warehouse = New System.Windows.Forms.TextBox()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.DG1 = New System.Windows.Forms.DataGridView()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.T_Balance_Main = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.T_Balance_Secondary = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.T_BALANCE_CHEQUES = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.B_Restore = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.T_Remarks = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.T_Currency_Label = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.T_Default_Rate = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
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
        Me.DG.Location = New System.Drawing.Point(12, 262)
        Me.DG.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.DG.Name = "DG"
        Me.DG.RowHeadersVisible = False
        Me.DG.RowHeadersWidth = 51
        Me.DG.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DG.Size = New System.Drawing.Size(948, 409)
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
        'B_Delete
        '
        Me.B_Delete.BackColor = System.Drawing.Color.Gray
        Me.B_Delete.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Delete.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.B_Delete.FlatAppearance.BorderSize = 0
        Me.B_Delete.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Delete.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Delete.ForeColor = System.Drawing.Color.White
        Me.B_Delete.Location = New System.Drawing.Point(978, 292)
        Me.B_Delete.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.B_Delete.Name = "B_Delete"
        Me.B_Delete.Size = New System.Drawing.Size(215, 58)
        Me.B_Delete.TabIndex = 172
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
        Me.B_Update.Location = New System.Drawing.Point(978, 200)
        Me.B_Update.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.B_Update.Name = "B_Update"
        Me.B_Update.Size = New System.Drawing.Size(215, 58)
        Me.B_Update.TabIndex = 171
        Me.B_Update.Text = "UPDATE"
        Me.B_Update.UseVisualStyleBackColor = True
        Me.B_Update.Visible = False
        '
        'B_Add
        '
        Me.B_Add.BackColor = System.Drawing.Color.Gray
        Me.B_Add.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Add.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.B_Add.FlatAppearance.BorderSize = 0
        Me.B_Add.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Add.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Add.ForeColor = System.Drawing.Color.White
        Me.B_Add.Location = New System.Drawing.Point(978, 28)
        Me.B_Add.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.B_Add.Name = "B_Add"
        Me.B_Add.Size = New System.Drawing.Size(215, 58)
        Me.B_Add.TabIndex = 170
        Me.B_Add.Text = "ADD"
        Me.B_Add.UseVisualStyleBackColor = True
        '
        'T_Warehouse
        '
        Me.T_Warehouse.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Warehouse.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Warehouse.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Warehouse.ForeColor = System.Drawing.Color.Black
        Me.T_Warehouse.Location = New System.Drawing.Point(17, 44)
        Me.T_Warehouse.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Warehouse.Name = "T_Warehouse"
        Me.T_Warehouse.Size = New System.Drawing.Size(335, 26)
        Me.T_Warehouse.TabIndex = 167
        '
        'Button4
        '
        Me.Button4.BackColor = System.Drawing.Color.Gray
        Me.Button4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button4.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.Button4.FlatAppearance.BorderSize = 0
        Me.Button4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button4.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button4.ForeColor = System.Drawing.Color.White
        Me.Button4.Location = New System.Drawing.Point(978, 484)
        Me.Button4.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(215, 58)
        Me.Button4.TabIndex = 173
        Me.Button4.Text = "CLOSE"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'DG1
        '
        Me.DG1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG1.Location = New System.Drawing.Point(1069, 123)
        Me.DG1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.DG1.Name = "DG1"
        Me.DG1.RowHeadersWidth = 51
        Me.DG1.Size = New System.Drawing.Size(51, 65)
        Me.DG1.TabIndex = 169
        Me.DG1.Visible = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(13, 20)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(124, 20)
        Me.Label1.TabIndex = 168
        Me.Label1.Text = "WAREHOUSE"
        '
        'T_Balance_Main
        '
        Me.T_Balance_Main.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Balance_Main.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Balance_Main.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Balance_Main.ForeColor = System.Drawing.Color.Black
        Me.T_Balance_Main.Location = New System.Drawing.Point(17, 123)
        Me.T_Balance_Main.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Balance_Main.Name = "T_Balance_Main"
        Me.T_Balance_Main.Size = New System.Drawing.Size(335, 26)
        Me.T_Balance_Main.TabIndex = 175
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(13, 99)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(147, 20)
        Me.Label2.TabIndex = 176
        Me.Label2.Text = "BALANCE MAIN"
        '
        'T_Balance_Secondary
        '
        Me.T_Balance_Secondary.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Balance_Secondary.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Balance_Secondary.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Balance_Secondary.ForeColor = System.Drawing.Color.Black
        Me.T_Balance_Secondary.Location = New System.Drawing.Point(385, 123)
        Me.T_Balance_Secondary.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Balance_Secondary.Name = "T_Balance_Secondary"
        Me.T_Balance_Secondary.Size = New System.Drawing.Size(335, 26)
        Me.T_Balance_Secondary.TabIndex = 177
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(381, 99)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(211, 20)
        Me.Label3.TabIndex = 178
        Me.Label3.Text = "BALANCE SECONDARY"
        '
        'T_BALANCE_CHEQUES
        '
        Me.T_BALANCE_CHEQUES.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_BALANCE_CHEQUES.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_BALANCE_CHEQUES.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_BALANCE_CHEQUES.ForeColor = System.Drawing.Color.Black
        Me.T_BALANCE_CHEQUES.Location = New System.Drawing.Point(385, 44)
        Me.T_BALANCE_CHEQUES.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_BALANCE_CHEQUES.Name = "T_BALANCE_CHEQUES"
        Me.T_BALANCE_CHEQUES.Size = New System.Drawing.Size(335, 26)
        Me.T_BALANCE_CHEQUES.TabIndex = 179
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(381, 20)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(186, 20)
        Me.Label4.TabIndex = 180
        Me.Label4.Text = "BALANCE CHEQUES"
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
        Me.Button1.Location = New System.Drawing.Point(1224, 99)
        Me.Button1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(215, 58)
        Me.Button1.TabIndex = 181
        Me.Button1.Text = "LOAD DELETED WAREHOUSES"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'B_Restore
        '
        Me.B_Restore.BackColor = System.Drawing.Color.Gray
        Me.B_Restore.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Restore.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.B_Restore.FlatAppearance.BorderSize = 0
        Me.B_Restore.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Restore.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Restore.ForeColor = System.Drawing.Color.White
        Me.B_Restore.Location = New System.Drawing.Point(1224, 200)
        Me.B_Restore.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.B_Restore.Name = "B_Restore"
        Me.B_Restore.Size = New System.Drawing.Size(215, 58)
        Me.B_Restore.TabIndex = 182
        Me.B_Restore.Text = "RESTORE DELETED WAREHOUSES"
        Me.B_Restore.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.Gray
        Me.Button2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button2.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.Button2.FlatAppearance.BorderSize = 0
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button2.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.ForeColor = System.Drawing.Color.White
        Me.Button2.Location = New System.Drawing.Point(1224, 27)
        Me.Button2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(215, 58)
        Me.Button2.TabIndex = 183
        Me.Button2.Text = "LOAD  WAREHOUSES"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'T_Remarks
        '
        Me.T_Remarks.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Remarks.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Remarks.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Remarks.ForeColor = System.Drawing.Color.Black
        Me.T_Remarks.Location = New System.Drawing.Point(17, 191)
        Me.T_Remarks.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Remarks.Multiline = True
        Me.T_Remarks.Name = "T_Remarks"
        Me.T_Remarks.Size = New System.Drawing.Size(703, 36)
        Me.T_Remarks.TabIndex = 184
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(13, 167)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(220, 20)
        Me.Label5.TabIndex = 185
        Me.Label5.Text = "ADJUSTMENT REMARKS"
        '
        'T_Currency_Label
        '
        Me.T_Currency_Label.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Currency_Label.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Currency_Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Currency_Label.ForeColor = System.Drawing.Color.Black
        Me.T_Currency_Label.Location = New System.Drawing.Point(747, 45)
        Me.T_Currency_Label.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Currency_Label.Name = "T_Currency_Label"
        Me.T_Currency_Label.Size = New System.Drawing.Size(213, 26)
        Me.T_Currency_Label.TabIndex = 188
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(743, 21)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(140, 20)
        Me.Label6.TabIndex = 189
        Me.Label6.Text = "Currency Label"
        '
        'T_Default_Rate
        '
        Me.T_Default_Rate.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Default_Rate.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Default_Rate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Default_Rate.ForeColor = System.Drawing.Color.Black
        Me.T_Default_Rate.Location = New System.Drawing.Point(747, 124)
        Me.T_Default_Rate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Default_Rate.Name = "T_Default_Rate"
        Me.T_Default_Rate.Size = New System.Drawing.Size(213, 26)
        Me.T_Default_Rate.TabIndex = 186
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(743, 100)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(115, 20)
        Me.Label7.TabIndex = 187
        Me.Label7.Text = "Default Rate"
        '
        'Frm_Setup_Inventory_Warehouses
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1490, 736)
        Me.Controls.Add(Me.T_Currency_Label)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.T_Default_Rate)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.T_Remarks)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.B_Restore)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.T_BALANCE_CHEQUES)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.T_Balance_Secondary)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.T_Balance_Main)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.DG)
        Me.Controls.Add(Me.B_Delete)
        Me.Controls.Add(Me.B_Update)
        Me.Controls.Add(Me.B_Add)
        Me.Controls.Add(Me.T_Warehouse)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.DG1)
        Me.Controls.Add(Me.Label1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Frm_Setup_Inventory_Warehouses"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Setup Inventory Warehouses"
        CType(Me.DG, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DG1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents DG As Windows.Forms.DataGridView
    Friend WithEvents Column1 As Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents B_Delete As Windows.Forms.Button
    Friend WithEvents B_Update As Windows.Forms.Button
    Friend WithEvents B_Add As Windows.Forms.Button
    Friend WithEvents T_Warehouse As Windows.Forms.TextBox
    Friend WithEvents Button4 As Windows.Forms.Button
    Friend WithEvents DG1 As Windows.Forms.DataGridView
    Friend WithEvents Label1 As Windows.Forms.Label
    Friend WithEvents T_Balance_Main As Windows.Forms.TextBox
    Friend WithEvents Label2 As Windows.Forms.Label
    Friend WithEvents T_Balance_Secondary As Windows.Forms.TextBox
    Friend WithEvents Label3 As Windows.Forms.Label
    Friend WithEvents T_BALANCE_CHEQUES As Windows.Forms.TextBox
    Friend WithEvents Label4 As Windows.Forms.Label
    Friend WithEvents Button1 As Windows.Forms.Button
    Friend WithEvents B_Restore As Windows.Forms.Button
    Friend WithEvents Button2 As Windows.Forms.Button
    Friend WithEvents T_Remarks As Windows.Forms.TextBox
    Friend WithEvents Label5 As Windows.Forms.Label
    Friend WithEvents T_Currency_Label As Windows.Forms.TextBox
    Friend WithEvents Label6 As Windows.Forms.Label
    Friend WithEvents T_Default_Rate As Windows.Forms.TextBox
    Friend WithEvents Label7 As Windows.Forms.Label
End Class
