<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Shopify_Set_Items_Mapping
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Shopify_Set_Items_Mapping))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.B_Close = New System.Windows.Forms.Button()
        Me.DG1 = New System.Windows.Forms.DataGridView()
        Me.DG = New System.Windows.Forms.DataGridView()
        Me.Column1 = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.T_Set_Product_ID = New System.Windows.Forms.TextBox()
        Me.B_Delete = New System.Windows.Forms.Button()
        Me.B_Add = New System.Windows.Forms.Button()
        Me.B_Update = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.T_Set_Variant_ID = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.T_Item_Product_ID = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.T_Item_Variant_ID = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.T_Set_Name = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        CType(Me.DG1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DG, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'B_Close
        '
        Me.B_Close.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Close.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.B_Close.FlatAppearance.BorderSize = 0
        Me.B_Close.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Close.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Close.ForeColor = System.Drawing.Color.White
        Me.B_Close.Location = New System.Drawing.Point(1189, 529)
        Me.B_Close.BackColor = Color.Gray
        Me.B_Close.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.B_Close.Name = "B_Close"
        Me.B_Close.Size = New System.Drawing.Size(203, 52)
        Me.B_Close.TabIndex = 186
        Me.B_Close.Text = "CLOSE"
        Me.B_Close.UseVisualStyleBackColor = True
        '
        'DG1
        '
        Me.DG1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG1.Location = New System.Drawing.Point(1347, 16)
        Me.DG1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.DG1.Name = "DG1"
        Me.DG1.RowHeadersWidth = 51
        Me.DG1.Size = New System.Drawing.Size(58, 36)
        Me.DG1.TabIndex = 182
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
        Me.DG.Location = New System.Drawing.Point(14, 224)
        Me.DG.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.DG.Name = "DG"
        Me.DG.RowHeadersVisible = False
        Me.DG.RowHeadersWidth = 51
        Me.DG.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DG.Size = New System.Drawing.Size(1127, 479)
        Me.DG.TabIndex = 181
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
        'T_Set_Product_ID
        '
        Me.T_Set_Product_ID.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Set_Product_ID.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Set_Product_ID.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Set_Product_ID.ForeColor = System.Drawing.Color.Black
        Me.T_Set_Product_ID.Location = New System.Drawing.Point(23, 112)
        Me.T_Set_Product_ID.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Set_Product_ID.Name = "T_Set_Product_ID"
        Me.T_Set_Product_ID.Size = New System.Drawing.Size(395, 26)
        Me.T_Set_Product_ID.TabIndex = 2
        '
        'B_Delete
        '
        Me.B_Delete.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Delete.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.B_Delete.FlatAppearance.BorderSize = 0
        Me.B_Delete.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Delete.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Delete.ForeColor = System.Drawing.Color.White
        Me.B_Delete.Location = New System.Drawing.Point(1189, 275)
        Me.B_Delete.BackColor = Color.Gray
        Me.B_Delete.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.B_Delete.Name = "B_Delete"
        Me.B_Delete.Size = New System.Drawing.Size(203, 52)
        Me.B_Delete.TabIndex = 185
        Me.B_Delete.Text = "DELETE"
        Me.B_Delete.UseVisualStyleBackColor = True
        Me.B_Delete.Visible = False
        '
        'B_Add
        '
        Me.B_Add.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Add.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.B_Add.FlatAppearance.BorderSize = 0
        Me.B_Add.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Add.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Add.ForeColor = System.Drawing.Color.White
        Me.B_Add.Location = New System.Drawing.Point(1189, 51)
        Me.B_Add.BackColor = Color.Gray
        Me.B_Add.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.B_Add.Name = "B_Add"
        Me.B_Add.Size = New System.Drawing.Size(203, 52)
        Me.B_Add.TabIndex = 6
        Me.B_Add.Text = "ADD"
        Me.B_Add.UseVisualStyleBackColor = True
        '
        'B_Update
        '
        Me.B_Update.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Update.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.B_Update.FlatAppearance.BorderSize = 0
        Me.B_Update.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Update.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Update.ForeColor = System.Drawing.Color.White
        Me.B_Update.Location = New System.Drawing.Point(1189, 199)
        Me.B_Update.BackColor = Color.Gray
        Me.B_Update.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.B_Update.Name = "B_Update"
        Me.B_Update.Size = New System.Drawing.Size(203, 52)
        Me.B_Update.TabIndex = 184
        Me.B_Update.Text = "UPDATE"
        Me.B_Update.UseVisualStyleBackColor = True
        Me.B_Update.Visible = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(18, 88)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(158, 20)
        Me.Label1.TabIndex = 180
        Me.Label1.Text = "SET PRODUCT ID"
        '
        'T_Set_Variant_ID
        '
        Me.T_Set_Variant_ID.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Set_Variant_ID.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Set_Variant_ID.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Set_Variant_ID.ForeColor = System.Drawing.Color.Black
        Me.T_Set_Variant_ID.Location = New System.Drawing.Point(23, 190)
        Me.T_Set_Variant_ID.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Set_Variant_ID.Name = "T_Set_Variant_ID"
        Me.T_Set_Variant_ID.Size = New System.Drawing.Size(395, 26)
        Me.T_Set_Variant_ID.TabIndex = 3
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(25, 164)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(150, 20)
        Me.Label2.TabIndex = 188
        Me.Label2.Text = "SET VARIANT ID"
        '
        'T_Item_Product_ID
        '
        Me.T_Item_Product_ID.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Item_Product_ID.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Item_Product_ID.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Item_Product_ID.ForeColor = System.Drawing.Color.Black
        Me.T_Item_Product_ID.Location = New System.Drawing.Point(499, 112)
        Me.T_Item_Product_ID.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Item_Product_ID.Name = "T_Item_Product_ID"
        Me.T_Item_Product_ID.Size = New System.Drawing.Size(395, 26)
        Me.T_Item_Product_ID.TabIndex = 4
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(495, 83)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(168, 20)
        Me.Label3.TabIndex = 190
        Me.Label3.Text = "ITEM PRODUCT ID"
        '
        'T_Item_Variant_ID
        '
        Me.T_Item_Variant_ID.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Item_Variant_ID.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Item_Variant_ID.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Item_Variant_ID.ForeColor = System.Drawing.Color.Black
        Me.T_Item_Variant_ID.Location = New System.Drawing.Point(499, 190)
        Me.T_Item_Variant_ID.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Item_Variant_ID.Name = "T_Item_Variant_ID"
        Me.T_Item_Variant_ID.Size = New System.Drawing.Size(395, 26)
        Me.T_Item_Variant_ID.TabIndex = 5
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(502, 164)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(160, 20)
        Me.Label4.TabIndex = 192
        Me.Label4.Text = "ITEM VARIANT ID"
        '
        'T_Set_Name
        '
        Me.T_Set_Name.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Set_Name.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Set_Name.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Set_Name.ForeColor = System.Drawing.Color.Black
        Me.T_Set_Name.Location = New System.Drawing.Point(23, 44)
        Me.T_Set_Name.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Set_Name.Name = "T_Set_Name"
        Me.T_Set_Name.Size = New System.Drawing.Size(395, 26)
        Me.T_Set_Name.TabIndex = 1
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(18, 16)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(99, 20)
        Me.Label5.TabIndex = 194
        Me.Label5.Text = "SET NAME"
        '
        'Frm_Shopify_Set_Items_Mapping
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1432, 725)
        Me.Controls.Add(Me.T_Set_Name)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.T_Item_Variant_ID)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.T_Item_Product_ID)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.T_Set_Variant_ID)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.B_Close)
        Me.Controls.Add(Me.DG1)
        Me.Controls.Add(Me.DG)
        Me.Controls.Add(Me.T_Set_Product_ID)
        Me.Controls.Add(Me.B_Delete)
        Me.Controls.Add(Me.B_Add)
        Me.Controls.Add(Me.B_Update)
        Me.Controls.Add(Me.Label1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Frm_Shopify_Set_Items_Mapping"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Shopify Set Items Mapping"
        CType(Me.DG1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DG, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents B_Close As Button
    Friend WithEvents DG1 As DataGridView
    Friend WithEvents DG As DataGridView
    Friend WithEvents Column1 As DataGridViewButtonColumn
    Friend WithEvents T_Set_Product_ID As TextBox
    Friend WithEvents B_Delete As Button
    Friend WithEvents B_Add As Button
    Friend WithEvents B_Update As Button
    Friend WithEvents Label1 As Label
    Friend WithEvents T_Set_Variant_ID As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents T_Item_Product_ID As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents T_Item_Variant_ID As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents T_Set_Name As TextBox
    Friend WithEvents Label5 As Label
End Class
