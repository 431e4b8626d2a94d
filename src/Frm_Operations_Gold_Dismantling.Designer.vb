<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Operations_Gold_Dismantling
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Operations_Gold_Dismantling))
        Me.T_BARCODE = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.T_Carat = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.L_Warehouse = New System.Windows.Forms.Label()
        Me.CB_Warehouse = New System.Windows.Forms.ComboBox()
        Me.T_Stock_Type = New System.Windows.Forms.TextBox()
        Me.T_WeightGold = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.B_Dismantle = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.T_QTY = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'T_BARCODE
        '
        Me.T_BARCODE.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_BARCODE.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_BARCODE.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_BARCODE.ForeColor = System.Drawing.Color.Black
        Me.T_BARCODE.Location = New System.Drawing.Point(24, 110)
        Me.T_BARCODE.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_BARCODE.Name = "T_BARCODE"
        Me.T_BARCODE.Size = New System.Drawing.Size(230, 26)
        Me.T_BARCODE.TabIndex = 1972
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(20, 86)
        Me.Label3.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(102, 20)
        Me.Label3.TabIndex = 1973
        Me.Label3.Text = "BARCODE#"
        '
        'T_Carat
        '
        Me.T_Carat.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Carat.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Carat.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Carat.ForeColor = System.Drawing.Color.Black
        Me.T_Carat.Location = New System.Drawing.Point(290, 182)
        Me.T_Carat.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Carat.Name = "T_Carat"
        Me.T_Carat.ReadOnly = True
        Me.T_Carat.Size = New System.Drawing.Size(103, 26)
        Me.T_Carat.TabIndex = 18698
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!)
        Me.Label21.ForeColor = System.Drawing.Color.Black
        Me.Label21.Location = New System.Drawing.Point(286, 158)
        Me.Label21.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(65, 20)
        Me.Label21.TabIndex = 18697
        Me.Label21.Text = "CARAT"
        '
        'L_Warehouse
        '
        Me.L_Warehouse.AutoSize = True
        Me.L_Warehouse.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Warehouse.ForeColor = System.Drawing.Color.Black
        Me.L_Warehouse.Location = New System.Drawing.Point(22, 11)
        Me.L_Warehouse.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.L_Warehouse.Name = "L_Warehouse"
        Me.L_Warehouse.Size = New System.Drawing.Size(119, 20)
        Me.L_Warehouse.TabIndex = 18762
        Me.L_Warehouse.Text = "WAREHOUSE"
        '
        'CB_Warehouse
        '
        Me.CB_Warehouse.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.CB_Warehouse.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Warehouse.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Warehouse.ForeColor = System.Drawing.Color.Black
        Me.CB_Warehouse.FormattingEnabled = True
        Me.CB_Warehouse.Location = New System.Drawing.Point(24, 35)
        Me.CB_Warehouse.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_Warehouse.Name = "CB_Warehouse"
        Me.CB_Warehouse.Size = New System.Drawing.Size(230, 28)
        Me.CB_Warehouse.TabIndex = 18763
        '
        'T_Stock_Type
        '
        Me.T_Stock_Type.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Stock_Type.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Stock_Type.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Stock_Type.ForeColor = System.Drawing.Color.Black
        Me.T_Stock_Type.Location = New System.Drawing.Point(27, 182)
        Me.T_Stock_Type.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Stock_Type.Name = "T_Stock_Type"
        Me.T_Stock_Type.ReadOnly = True
        Me.T_Stock_Type.Size = New System.Drawing.Size(103, 26)
        Me.T_Stock_Type.TabIndex = 18764
        '
        'T_WeightGold
        '
        Me.T_WeightGold.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_WeightGold.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_WeightGold.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_WeightGold.ForeColor = System.Drawing.Color.Black
        Me.T_WeightGold.Location = New System.Drawing.Point(154, 182)
        Me.T_WeightGold.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_WeightGold.Name = "T_WeightGold"
        Me.T_WeightGold.ReadOnly = True
        Me.T_WeightGold.Size = New System.Drawing.Size(117, 26)
        Me.T_WeightGold.TabIndex = 18765
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!)
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(150, 158)
        Me.Label1.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(101, 20)
        Me.Label1.TabIndex = 18766
        Me.Label1.Text = "Weight Gold"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!)
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(23, 158)
        Me.Label2.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(92, 20)
        Me.Label2.TabIndex = 18767
        Me.Label2.Text = "Stock Type"
        '
        'B_Dismantle
        '
        Me.B_Dismantle.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Dismantle.Enabled = False
        Me.B_Dismantle.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.B_Dismantle.FlatAppearance.BorderSize = 0
        Me.B_Dismantle.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Dismantle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.B_Dismantle.ForeColor = System.Drawing.Color.White
        Me.B_Dismantle.Location = New System.Drawing.Point(403, 170)
        Me.B_Dismantle.BackColor = System.Drawing.Color.Gray
        Me.B_Dismantle.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.B_Dismantle.Name = "B_Dismantle"
        Me.B_Dismantle.Size = New System.Drawing.Size(230, 50)
        Me.B_Dismantle.TabIndex = 18768
        Me.B_Dismantle.Text = "DISMANTLE"
        Me.B_Dismantle.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.B_Dismantle.UseCompatibleTextRendering = True
        Me.B_Dismantle.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.Button1.FlatAppearance.BorderSize = 0
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.Button1.ForeColor = System.Drawing.Color.White
        Me.Button1.Location = New System.Drawing.Point(403, 86)
        Me.Button1.BackColor = System.Drawing.Color.Gray
        Me.Button1.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(230, 50)
        Me.Button1.TabIndex = 18769
        Me.Button1.Text = "SEARCH"
        Me.Button1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button1.UseCompatibleTextRendering = True
        Me.Button1.UseVisualStyleBackColor = True
        '
        'T_QTY
        '
        Me.T_QTY.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_QTY.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_QTY.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_QTY.ForeColor = System.Drawing.Color.Black
        Me.T_QTY.Location = New System.Drawing.Point(290, 110)
        Me.T_QTY.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_QTY.Name = "T_QTY"
        Me.T_QTY.ReadOnly = True
        Me.T_QTY.Size = New System.Drawing.Size(103, 26)
        Me.T_QTY.TabIndex = 18771
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!)
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(286, 86)
        Me.Label4.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(42, 20)
        Me.Label4.TabIndex = 18770
        Me.Label4.Text = "QTY"
        '
        'Frm_Operations_Gold_Dismantling
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.ClientSize = New System.Drawing.Size(692, 233)
        Me.Controls.Add(Me.T_QTY)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.B_Dismantle)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.T_WeightGold)
        Me.Controls.Add(Me.T_Stock_Type)
        Me.Controls.Add(Me.L_Warehouse)
        Me.Controls.Add(Me.CB_Warehouse)
        Me.Controls.Add(Me.T_Carat)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.T_BARCODE)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Frm_Operations_Gold_Dismantling"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Gold Dismantling"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents T_BARCODE As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents T_Carat As TextBox
    Friend WithEvents Label21 As Label
    Friend WithEvents L_Warehouse As Label
    Friend WithEvents CB_Warehouse As ComboBox
    Friend WithEvents T_Stock_Type As TextBox
    Friend WithEvents T_WeightGold As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents B_Dismantle As Button
    Friend WithEvents Button1 As Button
    Friend WithEvents T_QTY As TextBox
    Friend WithEvents Label4 As Label
End Class
