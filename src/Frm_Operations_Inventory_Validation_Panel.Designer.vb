<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Operations_Inventory_Validation_Panel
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Operations_Inventory_Validation_Panel))
        Me.DG1 = New System.Windows.Forms.DataGridView()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.L_Total_Count = New System.Windows.Forms.Label()
        Me.L_Total_Weight = New System.Windows.Forms.Label()
        Me.L_Total_Weight_995 = New System.Windows.Forms.Label()
        Me.CB_Stock_Type = New System.Windows.Forms.ComboBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.CB_Exclude_Sold_Items = New System.Windows.Forms.CheckBox()
        Me.CB_Exclude_New_Items = New System.Windows.Forms.CheckBox()
        Me.CB_Items_Matching_With_Stock = New System.Windows.Forms.CheckBox()
        Me.CB_Items_Not_Matching_With_Stock = New System.Windows.Forms.CheckBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.T_Location_Filter = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.CB_INVENTORY_TYPE = New System.Windows.Forms.ComboBox()
        CType(Me.DG1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DG1
        '
        Me.DG1.BackgroundColor = System.Drawing.Color.White
        Me.DG1.ColumnHeadersHeight = 29
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DG1.DefaultCellStyle = DataGridViewCellStyle1
        Me.DG1.Location = New System.Drawing.Point(12, 188)
        Me.DG1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.DG1.Name = "DG1"
        Me.DG1.RowHeadersVisible = False
        Me.DG1.RowHeadersWidth = 51
        Me.DG1.RowTemplate.Height = 45
        Me.DG1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DG1.Size = New System.Drawing.Size(895, 573)
        Me.DG1.TabIndex = 18787
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.Gray
        Me.Button1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.Button1.FlatAppearance.BorderSize = 0
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Font = New System.Drawing.Font("Gotham Bold", 8.2!)
        Me.Button1.ForeColor = System.Drawing.Color.White
        Me.Button1.Location = New System.Drawing.Point(962, 20)
        Me.Button1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(221, 51)
        Me.Button1.TabIndex = 18786
        Me.Button1.Text = "LOAD VALIDATION RESULTS"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'L_Total_Count
        '
        Me.L_Total_Count.AutoSize = True
        Me.L_Total_Count.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Total_Count.ForeColor = System.Drawing.Color.Black
        Me.L_Total_Count.Location = New System.Drawing.Point(923, 188)
        Me.L_Total_Count.Name = "L_Total_Count"
        Me.L_Total_Count.Size = New System.Drawing.Size(109, 20)
        Me.L_Total_Count.TabIndex = 18914
        Me.L_Total_Count.Text = "Total Count"
        '
        'L_Total_Weight
        '
        Me.L_Total_Weight.AutoSize = True
        Me.L_Total_Weight.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Total_Weight.ForeColor = System.Drawing.Color.Black
        Me.L_Total_Weight.Location = New System.Drawing.Point(923, 223)
        Me.L_Total_Weight.Name = "L_Total_Weight"
        Me.L_Total_Weight.Size = New System.Drawing.Size(118, 20)
        Me.L_Total_Weight.TabIndex = 18915
        Me.L_Total_Weight.Text = "Total Weight"
        '
        'L_Total_Weight_995
        '
        Me.L_Total_Weight_995.AutoSize = True
        Me.L_Total_Weight_995.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Total_Weight_995.ForeColor = System.Drawing.Color.Black
        Me.L_Total_Weight_995.Location = New System.Drawing.Point(923, 257)
        Me.L_Total_Weight_995.Name = "L_Total_Weight_995"
        Me.L_Total_Weight_995.Size = New System.Drawing.Size(156, 20)
        Me.L_Total_Weight_995.TabIndex = 18916
        Me.L_Total_Weight_995.Text = "Total Weight 995"
        '
        'CB_Stock_Type
        '
        Me.CB_Stock_Type.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Stock_Type.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Stock_Type.ForeColor = System.Drawing.Color.Black
        Me.CB_Stock_Type.FormattingEnabled = True
        Me.CB_Stock_Type.Items.AddRange(New Object() {"8K", "9K", "10K", "14K", "16K", "17K", "18K", "21K", "22K", "24K", "Silver", "Platinum"})
        Me.CB_Stock_Type.Location = New System.Drawing.Point(16, 22)
        Me.CB_Stock_Type.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_Stock_Type.Name = "CB_Stock_Type"
        Me.CB_Stock_Type.Size = New System.Drawing.Size(173, 28)
        Me.CB_Stock_Type.TabIndex = 18917
        Me.CB_Stock_Type.Tag = ""
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Gotham Bold", 10.2!)
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(12, -1)
        Me.Label9.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(119, 20)
        Me.Label9.TabIndex = 18918
        Me.Label9.Text = "STOCK TYPE"
        '
        'CB_Exclude_Sold_Items
        '
        Me.CB_Exclude_Sold_Items.BackColor = System.Drawing.Color.Gray
        Me.CB_Exclude_Sold_Items.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CB_Exclude_Sold_Items.Font = New System.Drawing.Font("Gotham Bold", 8.2!)
        Me.CB_Exclude_Sold_Items.ForeColor = System.Drawing.Color.White
        Me.CB_Exclude_Sold_Items.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.CB_Exclude_Sold_Items.Location = New System.Drawing.Point(609, 57)
        Me.CB_Exclude_Sold_Items.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.CB_Exclude_Sold_Items.Name = "CB_Exclude_Sold_Items"
        Me.CB_Exclude_Sold_Items.Size = New System.Drawing.Size(298, 35)
        Me.CB_Exclude_Sold_Items.TabIndex = 18920
        Me.CB_Exclude_Sold_Items.Text = "Exclude Sold Items"
        Me.CB_Exclude_Sold_Items.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CB_Exclude_Sold_Items.UseVisualStyleBackColor = True
        '
        'CB_Exclude_New_Items
        '
        Me.CB_Exclude_New_Items.BackColor = System.Drawing.Color.Gray
        Me.CB_Exclude_New_Items.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CB_Exclude_New_Items.Font = New System.Drawing.Font("Gotham Bold", 8.2!)
        Me.CB_Exclude_New_Items.ForeColor = System.Drawing.Color.White
        Me.CB_Exclude_New_Items.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.CB_Exclude_New_Items.Location = New System.Drawing.Point(609, 11)
        Me.CB_Exclude_New_Items.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.CB_Exclude_New_Items.Name = "CB_Exclude_New_Items"
        Me.CB_Exclude_New_Items.Size = New System.Drawing.Size(298, 38)
        Me.CB_Exclude_New_Items.TabIndex = 18919
        Me.CB_Exclude_New_Items.Text = "Exclude New Items"
        Me.CB_Exclude_New_Items.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CB_Exclude_New_Items.UseVisualStyleBackColor = True
        '
        'CB_Items_Matching_With_Stock
        '
        Me.CB_Items_Matching_With_Stock.BackColor = System.Drawing.Color.Gray
        Me.CB_Items_Matching_With_Stock.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CB_Items_Matching_With_Stock.Font = New System.Drawing.Font("Gotham Bold", 8.2!)
        Me.CB_Items_Matching_With_Stock.ForeColor = System.Drawing.Color.White
        Me.CB_Items_Matching_With_Stock.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.CB_Items_Matching_With_Stock.Location = New System.Drawing.Point(609, 100)
        Me.CB_Items_Matching_With_Stock.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.CB_Items_Matching_With_Stock.Name = "CB_Items_Matching_With_Stock"
        Me.CB_Items_Matching_With_Stock.Size = New System.Drawing.Size(298, 36)
        Me.CB_Items_Matching_With_Stock.TabIndex = 18921
        Me.CB_Items_Matching_With_Stock.Text = "Matching With Stock"
        Me.CB_Items_Matching_With_Stock.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CB_Items_Matching_With_Stock.UseVisualStyleBackColor = True
        '
        'CB_Items_Not_Matching_With_Stock
        '
        Me.CB_Items_Not_Matching_With_Stock.BackColor = System.Drawing.Color.Gray
        Me.CB_Items_Not_Matching_With_Stock.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CB_Items_Not_Matching_With_Stock.Font = New System.Drawing.Font("Gotham Bold", 8.2!)
        Me.CB_Items_Not_Matching_With_Stock.ForeColor = System.Drawing.Color.White
        Me.CB_Items_Not_Matching_With_Stock.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.CB_Items_Not_Matching_With_Stock.Location = New System.Drawing.Point(609, 144)
        Me.CB_Items_Not_Matching_With_Stock.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.CB_Items_Not_Matching_With_Stock.Name = "CB_Items_Not_Matching_With_Stock"
        Me.CB_Items_Not_Matching_With_Stock.Size = New System.Drawing.Size(298, 36)
        Me.CB_Items_Not_Matching_With_Stock.TabIndex = 18922
        Me.CB_Items_Not_Matching_With_Stock.Text = "NOT Matching With Stock"
        Me.CB_Items_Not_Matching_With_Stock.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CB_Items_Not_Matching_With_Stock.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.Gray
        Me.Button2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button2.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.Button2.FlatAppearance.BorderSize = 0
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button2.Font = New System.Drawing.Font("Gotham Bold", 8.2!)
        Me.Button2.ForeColor = System.Drawing.Color.White
        Me.Button2.Location = New System.Drawing.Point(962, 112)
        Me.Button2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(221, 51)
        Me.Button2.TabIndex = 18923
        Me.Button2.Text = "LOAD SUM QTY"
        Me.Button2.UseVisualStyleBackColor = False
        '
        'T_Location_Filter
        '
        Me.T_Location_Filter.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Location_Filter.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Location_Filter.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Me.T_Location_Filter.ForeColor = System.Drawing.Color.Black
        Me.T_Location_Filter.Location = New System.Drawing.Point(12, 98)
        Me.T_Location_Filter.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Location_Filter.Name = "T_Location_Filter"
        Me.T_Location_Filter.Size = New System.Drawing.Size(182, 26)
        Me.T_Location_Filter.TabIndex = 18924
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(15, 73)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(166, 20)
        Me.Label8.TabIndex = 18925
        Me.Label8.Text = "LOCATION FILTER"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(241, -1)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(151, 20)
        Me.Label5.TabIndex = 18926
        Me.Label5.Text = "INVENTORY TYPE"
        '
        'CB_INVENTORY_TYPE
        '
        Me.CB_INVENTORY_TYPE.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.CB_INVENTORY_TYPE.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_INVENTORY_TYPE.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_INVENTORY_TYPE.ForeColor = System.Drawing.Color.Black
        Me.CB_INVENTORY_TYPE.FormattingEnabled = True
        Me.CB_INVENTORY_TYPE.Items.AddRange(New Object() {"Purchase Order", "Diamond PO", "Production"})
        Me.CB_INVENTORY_TYPE.Location = New System.Drawing.Point(237, 22)
        Me.CB_INVENTORY_TYPE.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CB_INVENTORY_TYPE.Name = "CB_INVENTORY_TYPE"
        Me.CB_INVENTORY_TYPE.Size = New System.Drawing.Size(199, 28)
        Me.CB_INVENTORY_TYPE.TabIndex = 18927
        '
        'Frm_Operations_Inventory_Validation_Panel
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1588, 774)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.CB_INVENTORY_TYPE)
        Me.Controls.Add(Me.T_Location_Filter)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.CB_Items_Not_Matching_With_Stock)
        Me.Controls.Add(Me.CB_Items_Matching_With_Stock)
        Me.Controls.Add(Me.CB_Exclude_Sold_Items)
        Me.Controls.Add(Me.CB_Exclude_New_Items)
        Me.Controls.Add(Me.CB_Stock_Type)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.L_Total_Weight_995)
        Me.Controls.Add(Me.L_Total_Weight)
        Me.Controls.Add(Me.L_Total_Count)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.DG1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Frm_Operations_Inventory_Validation_Panel"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Validation Panel"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.DG1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents DG1 As DataGridView
    Friend WithEvents Button1 As Button
    Friend WithEvents L_Total_Count As Label
    Friend WithEvents L_Total_Weight As Label
    Friend WithEvents L_Total_Weight_995 As Label
    Friend WithEvents CB_Stock_Type As ComboBox
    Friend WithEvents Label9 As Label
    Friend WithEvents CB_Exclude_Sold_Items As CheckBox
    Friend WithEvents CB_Exclude_New_Items As CheckBox
    Friend WithEvents CB_Items_Matching_With_Stock As CheckBox
    Friend WithEvents CB_Items_Not_Matching_With_Stock As CheckBox
    Friend WithEvents Button2 As Button
    Friend WithEvents T_Location_Filter As TextBox
    Friend WithEvents Label8 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents CB_INVENTORY_TYPE As ComboBox
End Class
