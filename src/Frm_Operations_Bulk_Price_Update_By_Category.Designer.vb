<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Operations_Bulk_Price_Update_By_Category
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Operations_Bulk_Price_Update_By_Category))
        Me.Label12 = New System.Windows.Forms.Label()
        Me.CB_Category = New System.Windows.Forms.ComboBox()
        Me.B_Add_QTY = New System.Windows.Forms.Button()
        Me.T_Modified_Weight = New System.Windows.Forms.TextBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.T_Total_Items = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.DG_Temp = New System.Windows.Forms.DataGridView()
        Me.Button3 = New System.Windows.Forms.Button()
        CType(Me.DG_Temp, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(29, 18)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(106, 20)
        Me.Label12.TabIndex = 1881
        Me.Label12.Text = "CATEGORY"
        '
        'CB_Category
        '
        Me.CB_Category.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.CB_Category.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Category.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Category.ForeColor = System.Drawing.Color.Black
        Me.CB_Category.FormattingEnabled = True
        Me.CB_Category.Location = New System.Drawing.Point(29, 42)
        Me.CB_Category.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CB_Category.Name = "CB_Category"
        Me.CB_Category.Size = New System.Drawing.Size(406, 28)
        Me.CB_Category.TabIndex = 1880
        '
        'B_Add_QTY
        '
        Me.B_Add_QTY.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Add_QTY.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.B_Add_QTY.FlatAppearance.BorderSize = 0
        Me.B_Add_QTY.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Add_QTY.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Add_QTY.ForeColor = System.Drawing.Color.White
        Me.B_Add_QTY.Location = New System.Drawing.Point(512, 30)
        Me.B_Add_QTY.BackColor = System.Drawing.Color.Gray
        Me.B_Add_QTY.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.B_Add_QTY.Name = "B_Add_QTY"
        Me.B_Add_QTY.Size = New System.Drawing.Size(243, 50)
        Me.B_Add_QTY.TabIndex = 18687
        Me.B_Add_QTY.Text = "LOAD CATEGORY ITEMS"
        Me.B_Add_QTY.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.B_Add_QTY.UseCompatibleTextRendering = True
        Me.B_Add_QTY.UseVisualStyleBackColor = True
        '
        'T_Modified_Weight
        '
        Me.T_Modified_Weight.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Modified_Weight.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Modified_Weight.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Modified_Weight.ForeColor = System.Drawing.Color.Black
        Me.T_Modified_Weight.Location = New System.Drawing.Point(33, 138)
        Me.T_Modified_Weight.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Modified_Weight.Name = "T_Modified_Weight"
        Me.T_Modified_Weight.Size = New System.Drawing.Size(188, 26)
        Me.T_Modified_Weight.TabIndex = 18692
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.Black
        Me.Label26.Location = New System.Drawing.Point(29, 114)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(163, 20)
        Me.Label26.TabIndex = 18691
        Me.Label26.Text = "% PRICE CHANGE"
        '
        'Button1
        '
        Me.Button1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.Button1.FlatAppearance.BorderSize = 0
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.White
        Me.Button1.Location = New System.Drawing.Point(253, 245)
        Me.Button1.BackColor = System.Drawing.Color.Gray
        Me.Button1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(183, 50)
        Me.Button1.TabIndex = 18693
        Me.Button1.Text = "DECREASE"
        Me.Button1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button1.UseCompatibleTextRendering = True
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button2.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.Button2.FlatAppearance.BorderSize = 0
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button2.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.ForeColor = System.Drawing.Color.White
        Me.Button2.Location = New System.Drawing.Point(29, 245)
        Me.Button2.BackColor = System.Drawing.Color.Gray
        Me.Button2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(193, 50)
        Me.Button2.TabIndex = 18694
        Me.Button2.Text = "INCREASE"
        Me.Button2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button2.UseCompatibleTextRendering = True
        Me.Button2.UseVisualStyleBackColor = True
        '
        'T_Total_Items
        '
        Me.T_Total_Items.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Total_Items.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Total_Items.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Total_Items.ForeColor = System.Drawing.Color.Black
        Me.T_Total_Items.Location = New System.Drawing.Point(512, 138)
        Me.T_Total_Items.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Total_Items.Name = "T_Total_Items"
        Me.T_Total_Items.Size = New System.Drawing.Size(243, 26)
        Me.T_Total_Items.TabIndex = 18696
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(512, 113)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(80, 20)
        Me.Label1.TabIndex = 18695
        Me.Label1.Text = "# ITEMS"
        '
        'DG_Temp
        '
        Me.DG_Temp.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG_Temp.Location = New System.Drawing.Point(512, 174)
        Me.DG_Temp.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.DG_Temp.Name = "DG_Temp"
        Me.DG_Temp.RowHeadersWidth = 51
        Me.DG_Temp.Size = New System.Drawing.Size(51, 32)
        Me.DG_Temp.TabIndex = 18697
        Me.DG_Temp.Visible = False
        '
        'Button3
        '
        Me.Button3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button3.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.Button3.FlatAppearance.BorderSize = 0
        Me.Button3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button3.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.ForeColor = System.Drawing.Color.White
        Me.Button3.Location = New System.Drawing.Point(517, 245)
        Me.Button3.BackColor = System.Drawing.Color.Gray
        Me.Button3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(243, 50)
        Me.Button3.TabIndex = 18698
        Me.Button3.Text = "CANCEL"
        Me.Button3.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button3.UseCompatibleTextRendering = True
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Frm_Operations_Bulk_Price_Update_By_Category
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(827, 345)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.DG_Temp)
        Me.Controls.Add(Me.T_Total_Items)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.T_Modified_Weight)
        Me.Controls.Add(Me.Label26)
        Me.Controls.Add(Me.B_Add_QTY)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.CB_Category)
        Me.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Name = "Frm_Operations_Bulk_Price_Update_By_Category"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Operations Bulk Price Update By Category"
        CType(Me.DG_Temp, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label12 As Label
    Friend WithEvents CB_Category As ComboBox
    Friend WithEvents B_Add_QTY As Button
    Friend WithEvents T_Modified_Weight As TextBox
    Friend WithEvents Label26 As Label
    Friend WithEvents Button1 As Button
    Friend WithEvents Button2 As Button
    Friend WithEvents T_Total_Items As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents DG_Temp As DataGridView
    Friend WithEvents Button3 As Button
End Class
