<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Operations_Transfer_To_Branch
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Operations_Transfer_To_Branch))
        Me.L_Warehouse = New System.Windows.Forms.Label()
        Me.CB_Warehouse_Source = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.CB_Warehouse_Target = New System.Windows.Forms.ComboBox()
        Me.B_CLose = New System.Windows.Forms.Button()
        Me.T_Barcode = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.T_Description = New System.Windows.Forms.TextBox()
        Me.B_Submit = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.T_Qty_Source = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.T_Qty_Target = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.T_Weight_Target = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.T_Weight_Source = New System.Windows.Forms.TextBox()
        Me.DG_DROP = New System.Windows.Forms.DataGridView()
        Me.CB_Print = New System.Windows.Forms.CheckBox()
        CType(Me.DG_DROP, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'L_Warehouse
        '
        Me.L_Warehouse.AutoSize = True
        Me.L_Warehouse.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Warehouse.ForeColor = System.Drawing.Color.Black
        Me.L_Warehouse.Location = New System.Drawing.Point(18, 20)
        Me.L_Warehouse.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.L_Warehouse.Name = "L_Warehouse"
        Me.L_Warehouse.Size = New System.Drawing.Size(203, 20)
        Me.L_Warehouse.TabIndex = 18688
        Me.L_Warehouse.Text = "SOURCE WAREHOUSE"
        '
        'CB_Warehouse_Source
        '
        Me.CB_Warehouse_Source.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CB_Warehouse_Source.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Warehouse_Source.ForeColor = System.Drawing.Color.Black
        Me.CB_Warehouse_Source.FormattingEnabled = True
        Me.CB_Warehouse_Source.Location = New System.Drawing.Point(16, 49)
        Me.CB_Warehouse_Source.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_Warehouse_Source.Name = "CB_Warehouse_Source"
        Me.CB_Warehouse_Source.Size = New System.Drawing.Size(275, 28)
        Me.CB_Warehouse_Source.TabIndex = 18689
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(330, 20)
        Me.Label1.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(198, 20)
        Me.Label1.TabIndex = 18690
        Me.Label1.Text = "TARGET WAREHOUSE"
        '
        'CB_Warehouse_Target
        '
        Me.CB_Warehouse_Target.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.CB_Warehouse_Target.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Warehouse_Target.ForeColor = System.Drawing.Color.Black
        Me.CB_Warehouse_Target.FormattingEnabled = True
        Me.CB_Warehouse_Target.Location = New System.Drawing.Point(325, 49)
        Me.CB_Warehouse_Target.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_Warehouse_Target.Name = "CB_Warehouse_Target"
        Me.CB_Warehouse_Target.Size = New System.Drawing.Size(339, 28)
        Me.CB_Warehouse_Target.TabIndex = 18691
        '
        'B_CLose
        '
        Me.B_CLose.BackColor = System.Drawing.Color.Gray
        Me.B_CLose.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_CLose.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.B_CLose.FlatAppearance.BorderSize = 0
        Me.B_CLose.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_CLose.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_CLose.ForeColor = System.Drawing.Color.White
        Me.B_CLose.Location = New System.Drawing.Point(744, 323)
        Me.B_CLose.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.B_CLose.Name = "B_CLose"
        Me.B_CLose.Size = New System.Drawing.Size(271, 58)
        Me.B_CLose.TabIndex = 18694
        Me.B_CLose.Text = "CLOSE"
        Me.B_CLose.UseVisualStyleBackColor = True
        '
        'T_Barcode
        '
        Me.T_Barcode.BackColor = System.Drawing.Color.White
        Me.T_Barcode.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Barcode.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Barcode.ForeColor = System.Drawing.Color.Black
        Me.T_Barcode.Location = New System.Drawing.Point(16, 119)
        Me.T_Barcode.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Barcode.Name = "T_Barcode"
        Me.T_Barcode.Size = New System.Drawing.Size(275, 26)
        Me.T_Barcode.TabIndex = 18692
        Me.T_Barcode.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(16, 88)
        Me.Label2.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(97, 20)
        Me.Label2.TabIndex = 18695
        Me.Label2.Text = "BARCODE"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(320, 88)
        Me.Label3.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(130, 20)
        Me.Label3.TabIndex = 18697
        Me.Label3.Text = "DESCRIPTION"
        '
        'T_Description
        '
        Me.T_Description.BackColor = System.Drawing.Color.White
        Me.T_Description.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Description.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Description.ForeColor = System.Drawing.Color.Black
        Me.T_Description.Location = New System.Drawing.Point(320, 119)
        Me.T_Description.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Description.Name = "T_Description"
        Me.T_Description.Size = New System.Drawing.Size(343, 26)
        Me.T_Description.TabIndex = 18696
        Me.T_Description.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'B_Submit
        '
        Me.B_Submit.BackColor = System.Drawing.Color.Gray
        Me.B_Submit.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Submit.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.B_Submit.FlatAppearance.BorderSize = 0
        Me.B_Submit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Submit.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Submit.ForeColor = System.Drawing.Color.White
        Me.B_Submit.Location = New System.Drawing.Point(738, 237)
        Me.B_Submit.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.B_Submit.Name = "B_Submit"
        Me.B_Submit.Size = New System.Drawing.Size(277, 58)
        Me.B_Submit.TabIndex = 18698
        Me.B_Submit.Text = "SUBMIT TRANSFER"
        Me.B_Submit.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(21, 229)
        Me.Label4.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(124, 20)
        Me.Label4.TabIndex = 18700
        Me.Label4.Text = "QTY SOURCE"
        '
        'T_Qty_Source
        '
        Me.T_Qty_Source.BackColor = System.Drawing.Color.White
        Me.T_Qty_Source.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Qty_Source.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Qty_Source.ForeColor = System.Drawing.Color.Black
        Me.T_Qty_Source.Location = New System.Drawing.Point(21, 253)
        Me.T_Qty_Source.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Qty_Source.Name = "T_Qty_Source"
        Me.T_Qty_Source.ReadOnly = True
        Me.T_Qty_Source.Size = New System.Drawing.Size(270, 26)
        Me.T_Qty_Source.TabIndex = 18699
        Me.T_Qty_Source.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(320, 229)
        Me.Label5.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(119, 20)
        Me.Label5.TabIndex = 18702
        Me.Label5.Text = "QTY TARGET"
        '
        'T_Qty_Target
        '
        Me.T_Qty_Target.BackColor = System.Drawing.Color.White
        Me.T_Qty_Target.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Qty_Target.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Qty_Target.ForeColor = System.Drawing.Color.Black
        Me.T_Qty_Target.Location = New System.Drawing.Point(320, 253)
        Me.T_Qty_Target.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Qty_Target.Name = "T_Qty_Target"
        Me.T_Qty_Target.Size = New System.Drawing.Size(343, 26)
        Me.T_Qty_Target.TabIndex = 18701
        Me.T_Qty_Target.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(320, 315)
        Me.Label6.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(156, 20)
        Me.Label6.TabIndex = 18706
        Me.Label6.Text = "WEIGHT TARGET"
        '
        'T_Weight_Target
        '
        Me.T_Weight_Target.BackColor = System.Drawing.Color.White
        Me.T_Weight_Target.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Weight_Target.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Weight_Target.ForeColor = System.Drawing.Color.Black
        Me.T_Weight_Target.Location = New System.Drawing.Point(320, 339)
        Me.T_Weight_Target.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Weight_Target.Name = "T_Weight_Target"
        Me.T_Weight_Target.Size = New System.Drawing.Size(343, 26)
        Me.T_Weight_Target.TabIndex = 18705
        Me.T_Weight_Target.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(21, 315)
        Me.Label7.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(161, 20)
        Me.Label7.TabIndex = 18704
        Me.Label7.Text = "WEIGHT SOURCE"
        '
        'T_Weight_Source
        '
        Me.T_Weight_Source.BackColor = System.Drawing.Color.White
        Me.T_Weight_Source.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Weight_Source.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Weight_Source.ForeColor = System.Drawing.Color.Black
        Me.T_Weight_Source.Location = New System.Drawing.Point(21, 339)
        Me.T_Weight_Source.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Weight_Source.Name = "T_Weight_Source"
        Me.T_Weight_Source.ReadOnly = True
        Me.T_Weight_Source.Size = New System.Drawing.Size(270, 26)
        Me.T_Weight_Source.TabIndex = 18703
        Me.T_Weight_Source.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'DG_DROP
        '
        Me.DG_DROP.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG_DROP.Location = New System.Drawing.Point(315, 469)
        Me.DG_DROP.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.DG_DROP.Name = "DG_DROP"
        Me.DG_DROP.RowHeadersWidth = 51
        Me.DG_DROP.Size = New System.Drawing.Size(53, 32)
        Me.DG_DROP.TabIndex = 18707
        Me.DG_DROP.Visible = False
        '
        'CB_Print
        '
        Me.CB_Print.BackColor = System.Drawing.Color.Gray
        Me.CB_Print.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CB_Print.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB_Print.ForeColor = System.Drawing.Color.White
        Me.CB_Print.Location = New System.Drawing.Point(738, 114)
        Me.CB_Print.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_Print.Name = "CB_Print"
        Me.CB_Print.Size = New System.Drawing.Size(271, 31)
        Me.CB_Print.TabIndex = 18777
        Me.CB_Print.Text = "PRINT"
        Me.CB_Print.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CB_Print.UseVisualStyleBackColor = True
        '
        'Frm_Operations_Transfer_To_Branch
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1059, 428)
        Me.Controls.Add(Me.CB_Print)
        Me.Controls.Add(Me.DG_DROP)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.T_Weight_Target)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.T_Weight_Source)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.T_Qty_Target)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.T_Qty_Source)
        Me.Controls.Add(Me.B_Submit)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.T_Description)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.B_CLose)
        Me.Controls.Add(Me.T_Barcode)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.CB_Warehouse_Target)
        Me.Controls.Add(Me.L_Warehouse)
        Me.Controls.Add(Me.CB_Warehouse_Source)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.Name = "Frm_Operations_Transfer_To_Branch"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Operation Transfer To Branch"
        CType(Me.DG_DROP, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents L_Warehouse As Label
    Friend WithEvents CB_Warehouse_Source As ComboBox
    Friend WithEvents Label1 As Label
    Friend WithEvents CB_Warehouse_Target As ComboBox
    Friend WithEvents B_CLose As Button
    Friend WithEvents T_Barcode As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents T_Description As TextBox
    Friend WithEvents B_Submit As Button
    Friend WithEvents Label4 As Label
    Friend WithEvents T_Qty_Source As TextBox
    Friend WithEvents Label5 As Label
    Friend WithEvents T_Qty_Target As TextBox
    Friend WithEvents Label6 As Label
    Friend WithEvents T_Weight_Target As TextBox
    Friend WithEvents Label7 As Label
    Friend WithEvents T_Weight_Source As TextBox
    Friend WithEvents DG_DROP As DataGridView
    Friend WithEvents CB_Print As CheckBox
End Class
