<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Operations_Production_Gold_Dispatch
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Operations_Production_Gold_Dispatch))
        Me.Label10 = New System.Windows.Forms.Label()
        Me.T_NOTES = New System.Windows.Forms.TextBox()
        Me.CB_Description = New System.Windows.Forms.ComboBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.T_Weight = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.B_OUT = New System.Windows.Forms.Button()
        Me.B_IN = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.T_BARCODE = New System.Windows.Forms.TextBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.T_GOLD_WEIGHT = New System.Windows.Forms.TextBox()
        Me.B_Search = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.T_Description = New System.Windows.Forms.TextBox()
        Me.L_Warehouse = New System.Windows.Forms.Label()
        Me.CB_Warehouse = New System.Windows.Forms.ComboBox()
        Me.DG_DROP = New System.Windows.Forms.DataGridView()
        CType(Me.DG_DROP, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Gotham Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(14, 106)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(63, 18)
        Me.Label10.TabIndex = 18731
        Me.Label10.Text = "NOTES"
        '
        'T_NOTES
        '
        Me.T_NOTES.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_NOTES.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_NOTES.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_NOTES.ForeColor = System.Drawing.Color.Black
        Me.T_NOTES.Location = New System.Drawing.Point(17, 130)
        Me.T_NOTES.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_NOTES.Name = "T_NOTES"
        Me.T_NOTES.Size = New System.Drawing.Size(551, 26)
        Me.T_NOTES.TabIndex = 18726
        '
        'CB_Description
        '
        Me.CB_Description.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Description.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Description.ForeColor = System.Drawing.Color.Black
        Me.CB_Description.FormattingEnabled = True
        Me.CB_Description.Location = New System.Drawing.Point(17, 45)
        Me.CB_Description.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CB_Description.Name = "CB_Description"
        Me.CB_Description.Size = New System.Drawing.Size(405, 28)
        Me.CB_Description.TabIndex = 18724
        Me.CB_Description.Tag = ""
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Gotham Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(443, 23)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(79, 18)
        Me.Label8.TabIndex = 18730
        Me.Label8.Text = "AMOUNT"
        '
        'T_Weight
        '
        Me.T_Weight.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Weight.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Weight.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Weight.ForeColor = System.Drawing.Color.Black
        Me.T_Weight.Location = New System.Drawing.Point(446, 47)
        Me.T_Weight.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Weight.Name = "T_Weight"
        Me.T_Weight.Size = New System.Drawing.Size(122, 26)
        Me.T_Weight.TabIndex = 18725
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Gotham Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(14, 23)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(190, 18)
        Me.Label7.TabIndex = 18729
        Me.Label7.Text = "DESCRIPTION / STOCK"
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
        Me.B_OUT.Location = New System.Drawing.Point(782, 106)
        Me.B_OUT.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.B_OUT.Name = "B_OUT"
        Me.B_OUT.Size = New System.Drawing.Size(234, 54)
        Me.B_OUT.TabIndex = 18728
        Me.B_OUT.Text = "OUT FROM STOCK"
        Me.B_OUT.UseVisualStyleBackColor = False
        '
        'B_IN
        '
        Me.B_IN.BackColor = System.Drawing.Color.Gray
        Me.B_IN.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_IN.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_IN.FlatAppearance.BorderSize = 0
        Me.B_IN.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_IN.Font = New System.Drawing.Font("Gotham Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_IN.ForeColor = System.Drawing.Color.White
        Me.B_IN.Location = New System.Drawing.Point(782, 23)
        Me.B_IN.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.B_IN.Name = "B_IN"
        Me.B_IN.Size = New System.Drawing.Size(234, 54)
        Me.B_IN.TabIndex = 18727
        Me.B_IN.Text = "IN TO STOCK"
        Me.B_IN.UseVisualStyleBackColor = False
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
        Me.Button1.Location = New System.Drawing.Point(791, 504)
        Me.Button1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(234, 54)
        Me.Button1.TabIndex = 18732
        Me.Button1.Text = "CLOSE"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Gotham Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(14, 284)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(232, 18)
        Me.Label1.TabIndex = 18734
        Me.Label1.Text = "GOLD MOUNTING BARCODE"
        '
        'T_BARCODE
        '
        Me.T_BARCODE.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_BARCODE.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_BARCODE.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_BARCODE.ForeColor = System.Drawing.Color.Black
        Me.T_BARCODE.Location = New System.Drawing.Point(17, 308)
        Me.T_BARCODE.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_BARCODE.Name = "T_BARCODE"
        Me.T_BARCODE.Size = New System.Drawing.Size(227, 26)
        Me.T_BARCODE.TabIndex = 18733
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.Gray
        Me.Button2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button2.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.Button2.FlatAppearance.BorderSize = 0
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button2.Font = New System.Drawing.Font("Gotham Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.ForeColor = System.Drawing.Color.White
        Me.Button2.Location = New System.Drawing.Point(782, 284)
        Me.Button2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(234, 54)
        Me.Button2.TabIndex = 18735
        Me.Button2.Text = "SEND TO PRODUCTION"
        Me.Button2.UseVisualStyleBackColor = False
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.Color.Gray
        Me.Button3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button3.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.Button3.FlatAppearance.BorderSize = 0
        Me.Button3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button3.Font = New System.Drawing.Font("Gotham Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.ForeColor = System.Drawing.Color.White
        Me.Button3.Location = New System.Drawing.Point(782, 363)
        Me.Button3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(234, 54)
        Me.Button3.TabIndex = 18736
        Me.Button3.Text = "SEND BACK TO STOCK"
        Me.Button3.UseVisualStyleBackColor = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Gotham Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(14, 363)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(152, 18)
        Me.Label2.TabIndex = 18738
        Me.Label2.Text = "WEIGHT OF GOLD"
        '
        'T_GOLD_WEIGHT
        '
        Me.T_GOLD_WEIGHT.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_GOLD_WEIGHT.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_GOLD_WEIGHT.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_GOLD_WEIGHT.ForeColor = System.Drawing.Color.Black
        Me.T_GOLD_WEIGHT.Location = New System.Drawing.Point(17, 387)
        Me.T_GOLD_WEIGHT.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_GOLD_WEIGHT.Name = "T_GOLD_WEIGHT"
        Me.T_GOLD_WEIGHT.Size = New System.Drawing.Size(227, 26)
        Me.T_GOLD_WEIGHT.TabIndex = 18737
        '
        'B_Search
        '
        Me.B_Search.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Search.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.B_Search.FlatAppearance.BorderSize = 0
        Me.B_Search.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Search.Font = New System.Drawing.Font("Gotham Bold", 8.2!)
        Me.B_Search.ForeColor = System.Drawing.Color.White
        Me.B_Search.Location = New System.Drawing.Point(516, 284)
        Me.B_Search.BackColor = System.Drawing.Color.Gray
        Me.B_Search.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.B_Search.Name = "B_Search"
        Me.B_Search.Size = New System.Drawing.Size(100, 58)
        Me.B_Search.TabIndex = 18805
        Me.B_Search.Text = "SEARCH"
        Me.B_Search.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(273, 360)
        Me.Label3.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(130, 20)
        Me.Label3.TabIndex = 18804
        Me.Label3.Text = "DESCRIPTION"
        '
        'T_Description
        '
        Me.T_Description.BackColor = System.Drawing.Color.White
        Me.T_Description.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Description.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Description.ForeColor = System.Drawing.Color.Black
        Me.T_Description.Location = New System.Drawing.Point(273, 391)
        Me.T_Description.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Description.Name = "T_Description"
        Me.T_Description.Size = New System.Drawing.Size(343, 26)
        Me.T_Description.TabIndex = 18803
        Me.T_Description.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'L_Warehouse
        '
        Me.L_Warehouse.AutoSize = True
        Me.L_Warehouse.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Warehouse.ForeColor = System.Drawing.Color.Black
        Me.L_Warehouse.Location = New System.Drawing.Point(275, 277)
        Me.L_Warehouse.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.L_Warehouse.Name = "L_Warehouse"
        Me.L_Warehouse.Size = New System.Drawing.Size(124, 20)
        Me.L_Warehouse.TabIndex = 18806
        Me.L_Warehouse.Text = "WAREHOUSE"
        '
        'CB_Warehouse
        '
        Me.CB_Warehouse.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.CB_Warehouse.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Warehouse.ForeColor = System.Drawing.Color.Black
        Me.CB_Warehouse.FormattingEnabled = True
        Me.CB_Warehouse.Location = New System.Drawing.Point(273, 306)
        Me.CB_Warehouse.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_Warehouse.Name = "CB_Warehouse"
        Me.CB_Warehouse.Size = New System.Drawing.Size(210, 28)
        Me.CB_Warehouse.TabIndex = 18807
        '
        'DG_DROP
        '
        Me.DG_DROP.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG_DROP.Location = New System.Drawing.Point(636, 67)
        Me.DG_DROP.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.DG_DROP.Name = "DG_DROP"
        Me.DG_DROP.RowHeadersWidth = 51
        Me.DG_DROP.Size = New System.Drawing.Size(70, 28)
        Me.DG_DROP.TabIndex = 18808
        Me.DG_DROP.Visible = False
        '
        'Frm_Operations_Production_Gold_Dispatch
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1094, 571)
        Me.Controls.Add(Me.DG_DROP)
        Me.Controls.Add(Me.L_Warehouse)
        Me.Controls.Add(Me.CB_Warehouse)
        Me.Controls.Add(Me.B_Search)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.T_Description)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.T_GOLD_WEIGHT)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.T_BARCODE)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.T_NOTES)
        Me.Controls.Add(Me.CB_Description)
        Me.Controls.Add(Me.B_OUT)
        Me.Controls.Add(Me.B_IN)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.T_Weight)
        Me.Controls.Add(Me.Label7)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Frm_Operations_Production_Gold_Dispatch"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Production Gold Dispatch"
        CType(Me.DG_DROP, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label10 As Label
    Friend WithEvents T_NOTES As TextBox
    Friend WithEvents CB_Description As ComboBox
    Friend WithEvents B_OUT As Button
    Friend WithEvents B_IN As Button
    Friend WithEvents Label8 As Label
    Friend WithEvents T_Weight As TextBox
    Friend WithEvents Label7 As Label
    Friend WithEvents Button1 As Button
    Friend WithEvents Label1 As Label
    Friend WithEvents T_BARCODE As TextBox
    Friend WithEvents Button2 As Button
    Friend WithEvents Button3 As Button
    Friend WithEvents Label2 As Label
    Friend WithEvents T_GOLD_WEIGHT As TextBox
    Friend WithEvents B_Search As Button
    Friend WithEvents Label3 As Label
    Friend WithEvents T_Description As TextBox
    Friend WithEvents L_Warehouse As Label
    Friend WithEvents CB_Warehouse As ComboBox
    Friend WithEvents DG_DROP As DataGridView
End Class
