<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Operations_Quotation_Color_Size_Popup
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Operations_Quotation_Color_Size_Popup))
        Me.Label29 = New System.Windows.Forms.Label()
        Me.CB_Color = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.CB_Size = New System.Windows.Forms.ComboBox()
        Me.B_Proceed = New System.Windows.Forms.Button()
        Me.DG = New System.Windows.Forms.DataGridView()
        Me.B_Close = New System.Windows.Forms.Button()
        CType(Me.DG, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.Color.Black
        Me.Label29.Location = New System.Drawing.Point(27, 28)
        Me.Label29.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(41, 17)
        Me.Label29.TabIndex = 1937
        Me.Label29.Text = "Color"
        '
        'CB_Color
        '
        Me.CB_Color.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Color.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Color.ForeColor = System.Drawing.Color.Black
        Me.CB_Color.FormattingEnabled = True
        Me.CB_Color.Location = New System.Drawing.Point(27, 47)
        Me.CB_Color.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.CB_Color.Name = "CB_Color"
        Me.CB_Color.Size = New System.Drawing.Size(202, 24)
        Me.CB_Color.TabIndex = 1936
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(237, 28)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(35, 17)
        Me.Label1.TabIndex = 1939
        Me.Label1.Text = "Size"
        '
        'CB_Size
        '
        Me.CB_Size.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Size.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Size.ForeColor = System.Drawing.Color.Black
        Me.CB_Size.FormattingEnabled = True
        Me.CB_Size.Location = New System.Drawing.Point(237, 47)
        Me.CB_Size.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.CB_Size.Name = "CB_Size"
        Me.CB_Size.Size = New System.Drawing.Size(202, 24)
        Me.CB_Size.TabIndex = 1938
        '
        'B_Proceed
        '
        Me.B_Proceed.BackColor = System.Drawing.Color.Gray
        Me.B_Proceed.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Proceed.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.B_Proceed.FlatAppearance.BorderSize = 0
        Me.B_Proceed.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Proceed.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Proceed.ForeColor = System.Drawing.Color.White
        Me.B_Proceed.Location = New System.Drawing.Point(196, 95)
        Me.B_Proceed.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.B_Proceed.Name = "B_Proceed"
        Me.B_Proceed.Size = New System.Drawing.Size(76, 41)
        Me.B_Proceed.TabIndex = 18650
        Me.B_Proceed.Text = "Proceed"
        Me.B_Proceed.UseVisualStyleBackColor = True
        '
        'DG
        '
        Me.DG.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG.Location = New System.Drawing.Point(67, 95)
        Me.DG.Name = "DG"
        Me.DG.Size = New System.Drawing.Size(20, 37)
        Me.DG.TabIndex = 18651
        Me.DG.Visible = False
        '
        'B_Close
        '
        Me.B_Close.BackColor = System.Drawing.Color.Gray
        Me.B_Close.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Close.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.B_Close.FlatAppearance.BorderSize = 0
        Me.B_Close.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Close.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Close.ForeColor = System.Drawing.Color.White
        Me.B_Close.Location = New System.Drawing.Point(363, 95)
        Me.B_Close.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.B_Close.Name = "B_Close"
        Me.B_Close.Size = New System.Drawing.Size(76, 41)
        Me.B_Close.TabIndex = 18652
        Me.B_Close.Text = "Close"
        Me.B_Close.UseVisualStyleBackColor = True
        '
        'Frm_Operations_Quotation_Color_Size_Popup
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(493, 185)
        Me.Controls.Add(Me.B_Close)
        Me.Controls.Add(Me.DG)
        Me.Controls.Add(Me.B_Proceed)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.CB_Size)
        Me.Controls.Add(Me.Label29)
        Me.Controls.Add(Me.CB_Color)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Frm_Operations_Quotation_Color_Size_Popup"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Quotation Color Size"
        CType(Me.DG, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label29 As Label
    Friend WithEvents CB_Color As ComboBox
    Friend WithEvents Label1 As Label
    Friend WithEvents CB_Size As ComboBox
    Friend WithEvents B_Proceed As Button
    Friend WithEvents DG As DataGridView
    Friend WithEvents B_Close As Button
End Class
