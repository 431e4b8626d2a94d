<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Popup_Mixed_Payment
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
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Popup_Mixed_Payment))
        Me.DG = New System.Windows.Forms.DataGridView()
        Me.L_Total = New System.Windows.Forms.Label()
        Me.L_Balance = New System.Windows.Forms.Label()
        Me.L_TOTAL_RECEIVED = New System.Windows.Forms.Label()
        Me.L_Remaining_From_Total = New System.Windows.Forms.Label()
        Me.L_Remaining_From_Balance = New System.Windows.Forms.Label()
        Me.B_CSAVE_PAYMENT = New System.Windows.Forms.Button()
        Me.B_CANCEL_PAYMENT = New System.Windows.Forms.Button()
        CType(Me.DG, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DG
        '
        Me.DG.BackgroundColor = System.Drawing.Color.White
        Me.DG.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(1, Byte), Integer), CType(CType(0, Byte), Integer))
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Gotham Bold", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DG.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.DG.ColumnHeadersHeight = 29
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Gotham Bold", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.Yellow
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DG.DefaultCellStyle = DataGridViewCellStyle2
        Me.DG.Location = New System.Drawing.Point(14, 71)
        Me.DG.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.DG.Name = "DG"
        Me.DG.RowHeadersVisible = False
        Me.DG.RowHeadersWidth = 51
        Me.DG.RowTemplate.Height = 40
        Me.DG.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.DG.Size = New System.Drawing.Size(758, 299)
        Me.DG.TabIndex = 1942
        '
        'L_Total
        '
        Me.L_Total.AutoSize = True
        Me.L_Total.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Total.ForeColor = System.Drawing.Color.Black
        Me.L_Total.Location = New System.Drawing.Point(14, 23)
        Me.L_Total.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.L_Total.Name = "L_Total"
        Me.L_Total.Size = New System.Drawing.Size(70, 20)
        Me.L_Total.TabIndex = 1945
        Me.L_Total.Text = "TOTAL "
        '
        'L_Balance
        '
        Me.L_Balance.AutoSize = True
        Me.L_Balance.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Balance.ForeColor = System.Drawing.Color.Black
        Me.L_Balance.Location = New System.Drawing.Point(385, 23)
        Me.L_Balance.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.L_Balance.Name = "L_Balance"
        Me.L_Balance.Size = New System.Drawing.Size(95, 20)
        Me.L_Balance.TabIndex = 1946
        Me.L_Balance.Text = "BALANCE"
        '
        'L_TOTAL_RECEIVED
        '
        Me.L_TOTAL_RECEIVED.AutoSize = True
        Me.L_TOTAL_RECEIVED.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_TOTAL_RECEIVED.ForeColor = System.Drawing.Color.Black
        Me.L_TOTAL_RECEIVED.Location = New System.Drawing.Point(14, 402)
        Me.L_TOTAL_RECEIVED.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.L_TOTAL_RECEIVED.Name = "L_TOTAL_RECEIVED"
        Me.L_TOTAL_RECEIVED.Size = New System.Drawing.Size(160, 20)
        Me.L_TOTAL_RECEIVED.TabIndex = 1947
        Me.L_TOTAL_RECEIVED.Text = "TOTAL RECEIVED"
        '
        'L_Remaining_From_Total
        '
        Me.L_Remaining_From_Total.AutoSize = True
        Me.L_Remaining_From_Total.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Remaining_From_Total.ForeColor = System.Drawing.Color.Black
        Me.L_Remaining_From_Total.Location = New System.Drawing.Point(14, 457)
        Me.L_Remaining_From_Total.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.L_Remaining_From_Total.Name = "L_Remaining_From_Total"
        Me.L_Remaining_From_Total.Size = New System.Drawing.Size(229, 20)
        Me.L_Remaining_From_Total.TabIndex = 1948
        Me.L_Remaining_From_Total.Text = "REMAINING FROM TOTAL"
        '
        'L_Remaining_From_Balance
        '
        Me.L_Remaining_From_Balance.AutoSize = True
        Me.L_Remaining_From_Balance.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Remaining_From_Balance.ForeColor = System.Drawing.Color.Black
        Me.L_Remaining_From_Balance.Location = New System.Drawing.Point(14, 518)
        Me.L_Remaining_From_Balance.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.L_Remaining_From_Balance.Name = "L_Remaining_From_Balance"
        Me.L_Remaining_From_Balance.Size = New System.Drawing.Size(259, 20)
        Me.L_Remaining_From_Balance.TabIndex = 1949
        Me.L_Remaining_From_Balance.Text = "REMAINING FROM BALANCE"
        Me.L_Remaining_From_Balance.Visible = False
        '
        'B_CSAVE_PAYMENT
        '
        Me.B_CSAVE_PAYMENT.BackColor = System.Drawing.Color.Gray
        Me.B_CSAVE_PAYMENT.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_CSAVE_PAYMENT.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.B_CSAVE_PAYMENT.FlatAppearance.BorderSize = 0
        Me.B_CSAVE_PAYMENT.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_CSAVE_PAYMENT.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_CSAVE_PAYMENT.ForeColor = System.Drawing.Color.White
        Me.B_CSAVE_PAYMENT.Location = New System.Drawing.Point(40, 576)
        Me.B_CSAVE_PAYMENT.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.B_CSAVE_PAYMENT.Name = "B_CSAVE_PAYMENT"
        Me.B_CSAVE_PAYMENT.Size = New System.Drawing.Size(205, 53)
        Me.B_CSAVE_PAYMENT.TabIndex = 18657
        Me.B_CSAVE_PAYMENT.Text = "SAVE PAYMENT"
        Me.B_CSAVE_PAYMENT.UseVisualStyleBackColor = True
        '
        'B_CANCEL_PAYMENT
        '
        Me.B_CANCEL_PAYMENT.BackColor = System.Drawing.Color.Gray
        Me.B_CANCEL_PAYMENT.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_CANCEL_PAYMENT.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.B_CANCEL_PAYMENT.FlatAppearance.BorderSize = 0
        Me.B_CANCEL_PAYMENT.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_CANCEL_PAYMENT.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_CANCEL_PAYMENT.ForeColor = System.Drawing.Color.White
        Me.B_CANCEL_PAYMENT.Location = New System.Drawing.Point(509, 576)
        Me.B_CANCEL_PAYMENT.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.B_CANCEL_PAYMENT.Name = "B_CANCEL_PAYMENT"
        Me.B_CANCEL_PAYMENT.Size = New System.Drawing.Size(205, 53)
        Me.B_CANCEL_PAYMENT.TabIndex = 18658
        Me.B_CANCEL_PAYMENT.Text = "CANCEL PAYMENT"
        Me.B_CANCEL_PAYMENT.UseVisualStyleBackColor = True
        '
        'Frm_Popup_Mixed_Payment
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(800, 653)
        Me.Controls.Add(Me.B_CANCEL_PAYMENT)
        Me.Controls.Add(Me.B_CSAVE_PAYMENT)
        Me.Controls.Add(Me.L_Remaining_From_Balance)
        Me.Controls.Add(Me.L_Remaining_From_Total)
        Me.Controls.Add(Me.L_TOTAL_RECEIVED)
        Me.Controls.Add(Me.L_Balance)
        Me.Controls.Add(Me.L_Total)
        Me.Controls.Add(Me.DG)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Frm_Popup_Mixed_Payment"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Mixed Payment"
        CType(Me.DG, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents DG As Windows.Forms.DataGridView
    Friend WithEvents L_Total As Windows.Forms.Label
    Friend WithEvents L_Balance As Windows.Forms.Label
    Friend WithEvents L_TOTAL_RECEIVED As Windows.Forms.Label
    Friend WithEvents L_Remaining_From_Total As Windows.Forms.Label
    Friend WithEvents L_Remaining_From_Balance As Windows.Forms.Label
    Friend WithEvents B_CSAVE_PAYMENT As Windows.Forms.Button
    Friend WithEvents B_CANCEL_PAYMENT As Windows.Forms.Button
End Class
