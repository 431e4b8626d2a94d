<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class Frm_Operations_Production_Items_Reception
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Operations_Production_Items_Reception))
        Me.Label10 = New System.Windows.Forms.Label()
        Me.T_NOTES = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.T_Qty = New System.Windows.Forms.TextBox()
        Me.CB_Description = New System.Windows.Forms.ComboBox()
        Me.B_OUT = New System.Windows.Forms.Button()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.T_Amount = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.T_REF_NUMBER = New System.Windows.Forms.TextBox()
        Me.L_Warehouse = New System.Windows.Forms.Label()
        Me.CB_Warehouse = New System.Windows.Forms.ComboBox()
        Me.DG_Temp = New System.Windows.Forms.DataGridView()
        CType(Me.DG_Temp, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Gotham Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(218, 142)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(63, 18)
        Me.Label10.TabIndex = 18732
        Me.Label10.Text = "NOTES"
        '
        'T_NOTES
        '
        Me.T_NOTES.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_NOTES.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_NOTES.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_NOTES.ForeColor = System.Drawing.Color.Black
        Me.T_NOTES.Location = New System.Drawing.Point(221, 166)
        Me.T_NOTES.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_NOTES.Multiline = True
        Me.T_NOTES.Name = "T_NOTES"
        Me.T_NOTES.Size = New System.Drawing.Size(464, 69)
        Me.T_NOTES.TabIndex = 18727
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Gotham Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(183, 83)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(42, 18)
        Me.Label6.TabIndex = 18731
        Me.Label6.Text = "QTY"
        '
        'T_Qty
        '
        Me.T_Qty.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Qty.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Qty.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Qty.ForeColor = System.Drawing.Color.Black
        Me.T_Qty.Location = New System.Drawing.Point(178, 105)
        Me.T_Qty.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Qty.Name = "T_Qty"
        Me.T_Qty.Size = New System.Drawing.Size(78, 26)
        Me.T_Qty.TabIndex = 18726
        '
        'CB_Description
        '
        Me.CB_Description.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Description.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Description.ForeColor = System.Drawing.Color.Black
        Me.CB_Description.FormattingEnabled = True
        Me.CB_Description.Location = New System.Drawing.Point(23, 38)
        Me.CB_Description.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CB_Description.Name = "CB_Description"
        Me.CB_Description.Size = New System.Drawing.Size(422, 28)
        Me.CB_Description.TabIndex = 18724
        Me.CB_Description.Tag = ""
        '
        'B_OUT
        '
        Me.B_OUT.BackColor = System.Drawing.Color.Gray
        Me.B_OUT.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_OUT.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_OUT.FlatAppearance.BorderSize = 0
        Me.B_OUT.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_OUT.Font = New System.Drawing.Font("Gotham Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_OUT.ForeColor = System.Drawing.Color.White
        Me.B_OUT.Location = New System.Drawing.Point(23, 254)
        Me.B_OUT.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.B_OUT.Name = "B_OUT"
        Me.B_OUT.Size = New System.Drawing.Size(212, 54)
        Me.B_OUT.TabIndex = 18728
        Me.B_OUT.Text = "RECEIVED"
        Me.B_OUT.UseVisualStyleBackColor = False
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Gotham Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(20, 82)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(79, 18)
        Me.Label8.TabIndex = 18730
        Me.Label8.Text = "AMOUNT"
        '
        'T_Amount
        '
        Me.T_Amount.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Amount.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Amount.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Amount.ForeColor = System.Drawing.Color.Black
        Me.T_Amount.Location = New System.Drawing.Point(23, 106)
        Me.T_Amount.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Amount.Name = "T_Amount"
        Me.T_Amount.Size = New System.Drawing.Size(122, 26)
        Me.T_Amount.TabIndex = 18725
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Gotham Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(20, 16)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(190, 18)
        Me.Label7.TabIndex = 18729
        Me.Label7.Text = "DESCRIPTION / STOCK"
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.Gray
        Me.Button1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.Button1.FlatAppearance.BorderSize = 0
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Font = New System.Drawing.Font("Gotham Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.White
        Me.Button1.Location = New System.Drawing.Point(473, 254)
        Me.Button1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(212, 54)
        Me.Button1.TabIndex = 18733
        Me.Button1.Text = "CLOSED"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Gotham Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(20, 142)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(50, 18)
        Me.Label11.TabIndex = 18735
        Me.Label11.Text = "REF#"
        '
        'T_REF_NUMBER
        '
        Me.T_REF_NUMBER.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_REF_NUMBER.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_REF_NUMBER.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_REF_NUMBER.ForeColor = System.Drawing.Color.Black
        Me.T_REF_NUMBER.Location = New System.Drawing.Point(23, 166)
        Me.T_REF_NUMBER.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_REF_NUMBER.Name = "T_REF_NUMBER"
        Me.T_REF_NUMBER.Size = New System.Drawing.Size(171, 26)
        Me.T_REF_NUMBER.TabIndex = 18734
        '
        'L_Warehouse
        '
        Me.L_Warehouse.AutoSize = True
        Me.L_Warehouse.Font = New System.Drawing.Font("Arial", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Warehouse.ForeColor = System.Drawing.Color.Black
        Me.L_Warehouse.Location = New System.Drawing.Point(470, 16)
        Me.L_Warehouse.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.L_Warehouse.Name = "L_Warehouse"
        Me.L_Warehouse.Size = New System.Drawing.Size(80, 16)
        Me.L_Warehouse.TabIndex = 18784
        Me.L_Warehouse.Text = "Warehouse"
        '
        'CB_Warehouse
        '
        Me.CB_Warehouse.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.CB_Warehouse.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Warehouse.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Warehouse.ForeColor = System.Drawing.Color.Black
        Me.CB_Warehouse.FormattingEnabled = True
        Me.CB_Warehouse.Location = New System.Drawing.Point(473, 38)
        Me.CB_Warehouse.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_Warehouse.Name = "CB_Warehouse"
        Me.CB_Warehouse.Size = New System.Drawing.Size(212, 28)
        Me.CB_Warehouse.TabIndex = 18785
        '
        'DG_Temp
        '
        Me.DG_Temp.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG_Temp.Location = New System.Drawing.Point(693, 16)
        Me.DG_Temp.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.DG_Temp.Name = "DG_Temp"
        Me.DG_Temp.RowHeadersWidth = 51
        Me.DG_Temp.Size = New System.Drawing.Size(10, 55)
        Me.DG_Temp.TabIndex = 18786
        Me.DG_Temp.Visible = False
        '
        'Frm_Operations_Production_Items_Reception
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(760, 331)
        Me.Controls.Add(Me.DG_Temp)
        Me.Controls.Add(Me.L_Warehouse)
        Me.Controls.Add(Me.CB_Warehouse)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.T_REF_NUMBER)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.T_NOTES)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.T_Qty)
        Me.Controls.Add(Me.CB_Description)
        Me.Controls.Add(Me.B_OUT)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.T_Amount)
        Me.Controls.Add(Me.Label7)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Frm_Operations_Production_Items_Reception"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Production Items Reception"
        CType(Me.DG_Temp, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label10 As Label
    Friend WithEvents T_NOTES As TextBox
    Friend WithEvents Label6 As Label
    Friend WithEvents T_Qty As TextBox
    Friend WithEvents CB_Description As ComboBox
    Friend WithEvents B_OUT As Button
    Friend WithEvents Label8 As Label
    Friend WithEvents T_Amount As TextBox
    Friend WithEvents Label7 As Label
    Friend WithEvents Button1 As Button
    Friend WithEvents Label11 As Label
    Friend WithEvents T_REF_NUMBER As TextBox
    Friend WithEvents L_Warehouse As Label
    Friend WithEvents CB_Warehouse As ComboBox
    Friend WithEvents DG_Temp As DataGridView
End Class
