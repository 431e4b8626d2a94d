<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Operations_Return_Special_Maintenance_Order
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Operations_Return_Special_Maintenance_Order))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.DTP_From = New System.Windows.Forms.DateTimePicker()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.DTP_TO = New System.Windows.Forms.DateTimePicker()
        Me.B_Search = New System.Windows.Forms.Button()
        Me.DG = New System.Windows.Forms.DataGridView()
        Me.Column1 = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.DG_Temp = New System.Windows.Forms.DataGridView()
        Me.T_Client_Name = New System.Windows.Forms.TextBox()
        Me.BP_Select = New System.Windows.Forms.Button()
        CType(Me.DG, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DG_Temp, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Button2
        '
        Me.Button2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button2.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button2.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.ForeColor = System.Drawing.Color.White
        Me.Button2.Location = New System.Drawing.Point(1291, 769)
        Me.Button2.BackColor = System.Drawing.Color.Gray
        Me.Button2.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(225, 84)
        Me.Button2.TabIndex = 1980
        Me.Button2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button2.UseCompatibleTextRendering = True
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Location = New System.Drawing.Point(24, 37)
        Me.Label15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(58, 20)
        Me.Label15.TabIndex = 1977
        Me.Label15.Text = "FROM"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DTP_From
        '
        Me.DTP_From.CalendarForeColor = System.Drawing.Color.Navy
        Me.DTP_From.CalendarTitleForeColor = System.Drawing.Color.Navy
        Me.DTP_From.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTP_From.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTP_From.Location = New System.Drawing.Point(135, 31)
        Me.DTP_From.Margin = New System.Windows.Forms.Padding(5, 5, 5, 5)
        Me.DTP_From.Name = "DTP_From"
        Me.DTP_From.Size = New System.Drawing.Size(181, 26)
        Me.DTP_From.TabIndex = 1976
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(24, 79)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(32, 20)
        Me.Label1.TabIndex = 1979
        Me.Label1.Text = "TO"
        '
        'DTP_TO
        '
        Me.DTP_TO.CalendarForeColor = System.Drawing.Color.Navy
        Me.DTP_TO.CalendarTitleForeColor = System.Drawing.Color.Navy
        Me.DTP_TO.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTP_TO.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTP_TO.Location = New System.Drawing.Point(135, 78)
        Me.DTP_TO.Margin = New System.Windows.Forms.Padding(5, 5, 5, 5)
        Me.DTP_TO.Name = "DTP_TO"
        Me.DTP_TO.Size = New System.Drawing.Size(181, 26)
        Me.DTP_TO.TabIndex = 1978
        '
        'B_Search
        '
        Me.B_Search.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.B_Search.FlatAppearance.BorderSize = 4
        Me.B_Search.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Search.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Search.ForeColor = System.Drawing.Color.White
        Me.B_Search.Location = New System.Drawing.Point(1259, 52)
        Me.B_Search.BackColor = System.Drawing.Color.Gray
        Me.B_Search.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.B_Search.Name = "B_Search"
        Me.B_Search.Size = New System.Drawing.Size(185, 74)
        Me.B_Search.TabIndex = 1974
        Me.B_Search.Text = "Search"
        Me.B_Search.UseVisualStyleBackColor = True
        '
        'DG
        '
        Me.DG.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.ColumnHeader
        Me.DG.BackgroundColor = System.Drawing.Color.White
        Me.DG.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1})
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DG.DefaultCellStyle = DataGridViewCellStyle1
        Me.DG.Location = New System.Drawing.Point(4, 166)
        Me.DG.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.DG.Name = "DG"
        Me.DG.RowHeadersVisible = False
        Me.DG.RowHeadersWidth = 51
        Me.DG.RowTemplate.Height = 35
        Me.DG.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DG.Size = New System.Drawing.Size(1765, 596)
        Me.DG.TabIndex = 1975
        '
        'Column1
        '
        Me.Column1.HeaderText = "Revoke"
        Me.Column1.MinimumWidth = 6
        Me.Column1.Name = "Column1"
        Me.Column1.Text = "Revoke"
        Me.Column1.UseColumnTextForButtonValue = True
        Me.Column1.Width = 62
        '
        'DG_Temp
        '
        Me.DG_Temp.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG_Temp.Location = New System.Drawing.Point(277, 113)
        Me.DG_Temp.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.DG_Temp.Name = "DG_Temp"
        Me.DG_Temp.RowHeadersWidth = 51
        Me.DG_Temp.Size = New System.Drawing.Size(52, 32)
        Me.DG_Temp.TabIndex = 1986
        Me.DG_Temp.Visible = False
        '
        'T_Client_Name
        '
        Me.T_Client_Name.BackColor = System.Drawing.Color.White
        Me.T_Client_Name.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Client_Name.ForeColor = System.Drawing.Color.Black
        Me.T_Client_Name.Location = New System.Drawing.Point(597, 69)
        Me.T_Client_Name.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.T_Client_Name.Name = "T_Client_Name"
        Me.T_Client_Name.ReadOnly = True
        Me.T_Client_Name.Size = New System.Drawing.Size(312, 26)
        Me.T_Client_Name.TabIndex = 1987
        Me.T_Client_Name.Text = "Select Client"
        Me.T_Client_Name.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'BP_Select
        '
        Me.BP_Select.BackgroundImage = CType(resources.GetObject("BP_Select.BackgroundImage"), System.Drawing.Image)
        Me.BP_Select.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BP_Select.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.BP_Select.FlatAppearance.BorderSize = 4
        Me.BP_Select.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BP_Select.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BP_Select.ForeColor = System.Drawing.Color.Black
        Me.BP_Select.Location = New System.Drawing.Point(916, 37)
        Me.BP_Select.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.BP_Select.Name = "BP_Select"
        Me.BP_Select.Size = New System.Drawing.Size(77, 74)
        Me.BP_Select.TabIndex = 1988
        Me.BP_Select.UseVisualStyleBackColor = True
        '
        'Frm_Operations_Return_Special_Maintenance_Order
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1816, 913)
        Me.Controls.Add(Me.T_Client_Name)
        Me.Controls.Add(Me.BP_Select)
        Me.Controls.Add(Me.DG_Temp)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.DTP_From)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.DTP_TO)
        Me.Controls.Add(Me.B_Search)
        Me.Controls.Add(Me.DG)
        Me.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Name = "Frm_Operations_Return_Special_Maintenance_Order"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Return Special Maintenance Order"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.DG, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DG_Temp, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Button2 As Button
    Friend WithEvents Label15 As Label
    Friend WithEvents DTP_From As DateTimePicker
    Friend WithEvents Label1 As Label
    Friend WithEvents DTP_TO As DateTimePicker
    Friend WithEvents B_Search As Button
    Friend WithEvents DG As DataGridView
    Friend WithEvents Column1 As DataGridViewButtonColumn
    Friend WithEvents DG_Temp As DataGridView
    Friend WithEvents T_Client_Name As TextBox
    Friend WithEvents BP_Select As Button
End Class
