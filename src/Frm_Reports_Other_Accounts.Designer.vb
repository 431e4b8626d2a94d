<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class Frm_Reports_Other_Accounts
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Reports_Other_Accounts))
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.CB_Qty_All = New System.Windows.Forms.CheckBox()
        Me.CB_QTY_Greater_Zero = New System.Windows.Forms.CheckBox()
        Me.DG = New System.Windows.Forms.DataGridView()
        Me.L_CASH = New System.Windows.Forms.Label()
        Me.T_Total = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.T_LookUp = New System.Windows.Forms.TextBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.B_Print_Report = New System.Windows.Forms.Button()
        CType(Me.DG, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'CB_Qty_All
        '
        Me.CB_Qty_All.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CB_Qty_All.Checked = True
        Me.CB_Qty_All.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CB_Qty_All.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB_Qty_All.ForeColor = System.Drawing.Color.White
        Me.CB_Qty_All.Location = New System.Drawing.Point(24, 78)
        Me.CB_Qty_All.BackColor = System.Drawing.Color.Gray
        Me.CB_Qty_All.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CB_Qty_All.Name = "CB_Qty_All"
        Me.CB_Qty_All.Size = New System.Drawing.Size(193, 30)
        Me.CB_Qty_All.TabIndex = 255
        Me.CB_Qty_All.Text = "All"
        Me.CB_Qty_All.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.CB_Qty_All.UseVisualStyleBackColor = True
        '
        'CB_QTY_Greater_Zero
        '
        Me.CB_QTY_Greater_Zero.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CB_QTY_Greater_Zero.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB_QTY_Greater_Zero.ForeColor = System.Drawing.Color.White
        Me.CB_QTY_Greater_Zero.Location = New System.Drawing.Point(24, 31)
        Me.CB_QTY_Greater_Zero.BackColor = System.Drawing.Color.Gray
        Me.CB_QTY_Greater_Zero.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CB_QTY_Greater_Zero.Name = "CB_QTY_Greater_Zero"
        Me.CB_QTY_Greater_Zero.Size = New System.Drawing.Size(193, 30)
        Me.CB_QTY_Greater_Zero.TabIndex = 254
        Me.CB_QTY_Greater_Zero.Text = " > 0"
        Me.CB_QTY_Greater_Zero.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.CB_QTY_Greater_Zero.UseVisualStyleBackColor = True
        '
        'DG
        '
        Me.DG.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.ColumnHeader
        Me.DG.BackgroundColor = System.Drawing.Color.White
        Me.DG.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DG.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DG.DefaultCellStyle = DataGridViewCellStyle3
        Me.DG.Location = New System.Drawing.Point(16, 193)
        Me.DG.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.DG.Name = "DG"
        Me.DG.RowHeadersVisible = False
        Me.DG.RowHeadersWidth = 51
        Me.DG.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DG.Size = New System.Drawing.Size(1199, 457)
        Me.DG.TabIndex = 1895
        '
        'L_CASH
        '
        Me.L_CASH.AutoSize = True
        Me.L_CASH.BackColor = System.Drawing.Color.White
        Me.L_CASH.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_CASH.ForeColor = System.Drawing.Color.Black
        Me.L_CASH.Location = New System.Drawing.Point(35, 723)
        Me.L_CASH.Name = "L_CASH"
        Me.L_CASH.Size = New System.Drawing.Size(75, 20)
        Me.L_CASH.TabIndex = 1894
        Me.L_CASH.Text = "TOTAL  "
        '
        'T_Total
        '
        Me.T_Total.BackColor = System.Drawing.Color.White
        Me.T_Total.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.T_Total.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Total.ForeColor = System.Drawing.Color.Black
        Me.T_Total.HideSelection = False
        Me.T_Total.Location = New System.Drawing.Point(145, 724)
        Me.T_Total.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Total.Name = "T_Total"
        Me.T_Total.Size = New System.Drawing.Size(288, 19)
        Me.T_Total.TabIndex = 1893
        Me.T_Total.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Location = New System.Drawing.Point(490, 46)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(124, 20)
        Me.Label15.TabIndex = 1891
        Me.Label15.Text = "SEARCH BOX"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'T_LookUp
        '
        Me.T_LookUp.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_LookUp.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_LookUp.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_LookUp.ForeColor = System.Drawing.Color.Black
        Me.T_LookUp.Location = New System.Drawing.Point(495, 78)
        Me.T_LookUp.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_LookUp.Name = "T_LookUp"
        Me.T_LookUp.Size = New System.Drawing.Size(394, 26)
        Me.T_LookUp.TabIndex = 1890
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.CB_Qty_All)
        Me.GroupBox2.Controls.Add(Me.CB_QTY_Greater_Zero)
        Me.GroupBox2.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.ForeColor = System.Drawing.Color.Black
        Me.GroupBox2.Location = New System.Drawing.Point(16, 15)
        Me.GroupBox2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupBox2.Size = New System.Drawing.Size(249, 113)
        Me.GroupBox2.TabIndex = 1889
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "ACCOUNT BALANCE"
        '
        'Button5
        '
        Me.Button5.BackColor = System.Drawing.Color.Gray
        Me.Button5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button5.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.Button5.FlatAppearance.BorderSize = 0
        Me.Button5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button5.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button5.ForeColor = System.Drawing.Color.White
        Me.Button5.Location = New System.Drawing.Point(1011, 63)
        Me.Button5.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(219, 54)
        Me.Button5.TabIndex = 2028
        Me.Button5.Text = "SEARCH"
        Me.Button5.UseVisualStyleBackColor = False
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.Gray
        Me.Button2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button2.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.Button2.FlatAppearance.BorderSize = 0
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button2.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.ForeColor = System.Drawing.Color.White
        Me.Button2.Location = New System.Drawing.Point(1011, 705)
        Me.Button2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(219, 54)
        Me.Button2.TabIndex = 2029
        Me.Button2.Text = "CLOSE"
        Me.Button2.UseVisualStyleBackColor = False
        '
        'B_Print_Report
        '
        Me.B_Print_Report.BackColor = System.Drawing.Color.Gray
        Me.B_Print_Report.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Print_Report.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Print_Report.FlatAppearance.BorderSize = 0
        Me.B_Print_Report.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Print_Report.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Print_Report.ForeColor = System.Drawing.Color.White
        Me.B_Print_Report.Location = New System.Drawing.Point(670, 707)
        Me.B_Print_Report.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.B_Print_Report.Name = "B_Print_Report"
        Me.B_Print_Report.Size = New System.Drawing.Size(219, 54)
        Me.B_Print_Report.TabIndex = 2030
        Me.B_Print_Report.Text = "PRINT REPORT"
        Me.B_Print_Report.UseVisualStyleBackColor = False
        '
        'Frm_Reports_Other_Accounts
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1822, 918)
        Me.Controls.Add(Me.B_Print_Report)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button5)
        Me.Controls.Add(Me.DG)
        Me.Controls.Add(Me.L_CASH)
        Me.Controls.Add(Me.T_Total)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.T_LookUp)
        Me.Controls.Add(Me.GroupBox2)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "Frm_Reports_Other_Accounts"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Reports Other Accounts"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.DG, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents CB_Qty_All As CheckBox
    Friend WithEvents CB_QTY_Greater_Zero As CheckBox
    Friend WithEvents DG As DataGridView
    Friend WithEvents L_CASH As Label
    Friend WithEvents T_Total As TextBox
    Friend WithEvents Label15 As Label
    Friend WithEvents T_LookUp As TextBox
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents Button5 As Button
    Friend WithEvents Button2 As Button
    Friend WithEvents B_Print_Report As Button
End Class
