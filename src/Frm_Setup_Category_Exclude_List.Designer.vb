<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Setup_Category_Exclude_List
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
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Setup_Category_Exclude_List))
        Me.CB_Category_Filter = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.B_Close = New System.Windows.Forms.Button()
        Me.B_Add = New System.Windows.Forms.Button()
        Me.DG_Setup_Category_Exclude_List = New System.Windows.Forms.DataGridView()
        Me.Column1 = New System.Windows.Forms.DataGridViewButtonColumn()
        CType(Me.DG_Setup_Category_Exclude_List, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'CB_Category_Filter
        '
        Me.CB_Category_Filter.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Category_Filter.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Category_Filter.ForeColor = System.Drawing.Color.Black
        Me.CB_Category_Filter.FormattingEnabled = True
        Me.CB_Category_Filter.Location = New System.Drawing.Point(55, 64)
        Me.CB_Category_Filter.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_Category_Filter.Name = "CB_Category_Filter"
        Me.CB_Category_Filter.Size = New System.Drawing.Size(385, 28)
        Me.CB_Category_Filter.TabIndex = 18645
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(51, 31)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(106, 20)
        Me.Label1.TabIndex = 18647
        Me.Label1.Text = "CATEGORY"
        '
        'B_Close
        '
        Me.B_Close.BackColor = System.Drawing.Color.Gray
        Me.B_Close.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Close.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.B_Close.FlatAppearance.BorderSize = 0
        Me.B_Close.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Close.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Close.ForeColor = System.Drawing.Color.White
        Me.B_Close.Location = New System.Drawing.Point(534, 471)
        Me.B_Close.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.B_Close.Name = "B_Close"
        Me.B_Close.Size = New System.Drawing.Size(159, 55)
        Me.B_Close.TabIndex = 18650
        Me.B_Close.Text = "CLOSE"
        Me.B_Close.UseVisualStyleBackColor = True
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
        Me.B_Add.Location = New System.Drawing.Point(534, 50)
        Me.B_Add.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.B_Add.Name = "B_Add"
        Me.B_Add.Size = New System.Drawing.Size(159, 55)
        Me.B_Add.TabIndex = 18653
        Me.B_Add.Text = "ADD"
        Me.B_Add.UseVisualStyleBackColor = True
        '
        'DG_Setup_Category_Exclude_List
        '
        Me.DG_Setup_Category_Exclude_List.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.ColumnHeader
        Me.DG_Setup_Category_Exclude_List.BackgroundColor = System.Drawing.Color.White
        Me.DG_Setup_Category_Exclude_List.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DG_Setup_Category_Exclude_List.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG_Setup_Category_Exclude_List.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1})
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DG_Setup_Category_Exclude_List.DefaultCellStyle = DataGridViewCellStyle2
        Me.DG_Setup_Category_Exclude_List.Location = New System.Drawing.Point(55, 116)
        Me.DG_Setup_Category_Exclude_List.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.DG_Setup_Category_Exclude_List.Name = "DG_Setup_Category_Exclude_List"
        Me.DG_Setup_Category_Exclude_List.RowHeadersVisible = False
        Me.DG_Setup_Category_Exclude_List.RowHeadersWidth = 51
        Me.DG_Setup_Category_Exclude_List.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DG_Setup_Category_Exclude_List.Size = New System.Drawing.Size(473, 410)
        Me.DG_Setup_Category_Exclude_List.TabIndex = 18655
        '
        'Column1
        '
        Me.Column1.HeaderText = "Delete"
        Me.Column1.MinimumWidth = 6
        Me.Column1.Name = "Column1"
        Me.Column1.Text = "Delete"
        Me.Column1.UseColumnTextForButtonValue = True
        Me.Column1.Width = 55
        '
        'Frm_Setup_Category_Exclude_List
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(761, 582)
        Me.Controls.Add(Me.DG_Setup_Category_Exclude_List)
        Me.Controls.Add(Me.B_Add)
        Me.Controls.Add(Me.B_Close)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.CB_Category_Filter)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Frm_Setup_Category_Exclude_List"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Setup Category Exclude List"
        CType(Me.DG_Setup_Category_Exclude_List, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents CB_Category_Filter As ComboBox
    Friend WithEvents Label1 As Label
    Friend WithEvents B_Close As Button
    Friend WithEvents B_Add As Button
    Friend WithEvents DG_Setup_Category_Exclude_List As DataGridView
    Friend WithEvents Column1 As DataGridViewButtonColumn
End Class
