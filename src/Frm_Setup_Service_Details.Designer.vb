<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Setup_Service_Details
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Setup_Service_Details))
        Me.T_Description = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.T_Cost_Price = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.T_Selling_Price = New System.Windows.Forms.TextBox()
        Me.P_Stock = New System.Windows.Forms.Panel()
        Me.P_Checked = New System.Windows.Forms.Panel()
        Me.B_Import = New System.Windows.Forms.Button()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.T_Barcode = New System.Windows.Forms.TextBox()
        Me.CB_Link_To_Stock = New System.Windows.Forms.CheckBox()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.DG = New System.Windows.Forms.DataGridView()
        Me.P_Text = New System.Windows.Forms.Panel()
        Me.B_Sample = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.T_VAT_Percentage = New System.Windows.Forms.TextBox()
        Me.CB_Dynamic_Service = New System.Windows.Forms.CheckBox()
        Me.P_Stock.SuspendLayout()
        CType(Me.DG, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.P_Text.SuspendLayout()
        Me.SuspendLayout()
        '
        'T_Description
        '
        Me.T_Description.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Description.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Description.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.T_Description.ForeColor = System.Drawing.Color.Black
        Me.T_Description.Location = New System.Drawing.Point(17, 66)
        Me.T_Description.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Description.Name = "T_Description"
        Me.T_Description.Size = New System.Drawing.Size(435, 30)
        Me.T_Description.TabIndex = 4
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(11, 32)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(130, 20)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "DESCRIPTION"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(16, 186)
        Me.Label5.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(116, 20)
        Me.Label5.TabIndex = 1989
        Me.Label5.Text = "COST PRICE"
        '
        'T_Cost_Price
        '
        Me.T_Cost_Price.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Cost_Price.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Cost_Price.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.T_Cost_Price.ForeColor = System.Drawing.Color.Black
        Me.T_Cost_Price.Location = New System.Drawing.Point(17, 219)
        Me.T_Cost_Price.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Cost_Price.Name = "T_Cost_Price"
        Me.T_Cost_Price.Size = New System.Drawing.Size(204, 30)
        Me.T_Cost_Price.TabIndex = 1988
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(243, 186)
        Me.Label9.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(143, 20)
        Me.Label9.TabIndex = 1986
        Me.Label9.Text = "SELLING PRICE"
        '
        'T_Selling_Price
        '
        Me.T_Selling_Price.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Selling_Price.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Selling_Price.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.T_Selling_Price.ForeColor = System.Drawing.Color.Black
        Me.T_Selling_Price.Location = New System.Drawing.Point(248, 219)
        Me.T_Selling_Price.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Selling_Price.Name = "T_Selling_Price"
        Me.T_Selling_Price.Size = New System.Drawing.Size(204, 30)
        Me.T_Selling_Price.TabIndex = 1984
        '
        'P_Stock
        '
        Me.P_Stock.Controls.Add(Me.P_Checked)
        Me.P_Stock.Controls.Add(Me.B_Import)
        Me.P_Stock.Controls.Add(Me.Label10)
        Me.P_Stock.Controls.Add(Me.T_Barcode)
        Me.P_Stock.Location = New System.Drawing.Point(525, 59)
        Me.P_Stock.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.P_Stock.Name = "P_Stock"
        Me.P_Stock.Size = New System.Drawing.Size(379, 125)
        Me.P_Stock.TabIndex = 1998
        Me.P_Stock.Visible = False
        '
        'P_Checked
        '
        Me.P_Checked.BackgroundImage = CType(resources.GetObject("P_Checked.BackgroundImage"), System.Drawing.Image)
        Me.P_Checked.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.P_Checked.Location = New System.Drawing.Point(27, 33)
        Me.P_Checked.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.P_Checked.Name = "P_Checked"
        Me.P_Checked.Size = New System.Drawing.Size(65, 54)
        Me.P_Checked.TabIndex = 1993
        Me.P_Checked.Visible = False
        '
        'B_Import
        '
        Me.B_Import.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Import.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(34, Byte), Integer))
        Me.B_Import.FlatAppearance.BorderSize = 0
        Me.B_Import.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Import.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Import.ForeColor = System.Drawing.Color.White
        Me.B_Import.Location = New System.Drawing.Point(144, 44)
        Me.B_Import.BackColor = System.Drawing.Color.Gray
        Me.B_Import.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.B_Import.Name = "B_Import"
        Me.B_Import.Size = New System.Drawing.Size(232, 60)
        Me.B_Import.TabIndex = 1991
        Me.B_Import.Text = "IMPORT STOCK"
        Me.B_Import.UseVisualStyleBackColor = True
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(8, 7)
        Me.Label10.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(97, 20)
        Me.Label10.TabIndex = 1992
        Me.Label10.Text = "BARCODE"
        '
        'T_Barcode
        '
        Me.T_Barcode.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.T_Barcode.ForeColor = System.Drawing.Color.Black
        Me.T_Barcode.Location = New System.Drawing.Point(144, 6)
        Me.T_Barcode.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Barcode.Name = "T_Barcode"
        Me.T_Barcode.Size = New System.Drawing.Size(231, 30)
        Me.T_Barcode.TabIndex = 1991
        '
        'CB_Link_To_Stock
        '
        Me.CB_Link_To_Stock.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CB_Link_To_Stock.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB_Link_To_Stock.ForeColor = System.Drawing.Color.White
        Me.CB_Link_To_Stock.Location = New System.Drawing.Point(669, 17)
        Me.CB_Link_To_Stock.BackColor = System.Drawing.Color.Gray
        Me.CB_Link_To_Stock.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CB_Link_To_Stock.Name = "CB_Link_To_Stock"
        Me.CB_Link_To_Stock.Size = New System.Drawing.Size(235, 29)
        Me.CB_Link_To_Stock.TabIndex = 1997
        Me.CB_Link_To_Stock.Text = "LINK TO STOCK"
        Me.CB_Link_To_Stock.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button3.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(34, Byte), Integer))
        Me.Button3.FlatAppearance.BorderSize = 0
        Me.Button3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button3.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.ForeColor = System.Drawing.Color.White
        Me.Button3.Location = New System.Drawing.Point(16, 288)
        Me.Button3.BackColor = System.Drawing.Color.Gray
        Me.Button3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(206, 60)
        Me.Button3.TabIndex = 1994
        Me.Button3.Text = "SAVE ITEM"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button4.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(34, Byte), Integer))
        Me.Button4.FlatAppearance.BorderSize = 0
        Me.Button4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button4.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button4.ForeColor = System.Drawing.Color.White
        Me.Button4.Location = New System.Drawing.Point(248, 288)
        Me.Button4.BackColor = System.Drawing.Color.Gray
        Me.Button4.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(205, 60)
        Me.Button4.TabIndex = 2003
        Me.Button4.Text = "DELETE ITEM"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Button5
        '
        Me.Button5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button5.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(34, Byte), Integer))
        Me.Button5.FlatAppearance.BorderSize = 0
        Me.Button5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button5.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button5.ForeColor = System.Drawing.Color.White
        Me.Button5.Location = New System.Drawing.Point(477, 288)
        Me.Button5.BackColor = System.Drawing.Color.Gray
        Me.Button5.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(205, 60)
        Me.Button5.TabIndex = 2004
        Me.Button5.Text = "CANCEL"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'DG
        '
        Me.DG.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG.Location = New System.Drawing.Point(907, 246)
        Me.DG.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.DG.Name = "DG"
        Me.DG.RowHeadersWidth = 51
        Me.DG.Size = New System.Drawing.Size(40, 28)
        Me.DG.TabIndex = 2014
        Me.DG.Visible = False
        '
        'P_Text
        '
        Me.P_Text.Controls.Add(Me.B_Sample)
        Me.P_Text.Controls.Add(Me.Label4)
        Me.P_Text.Controls.Add(Me.Button1)
        Me.P_Text.Controls.Add(Me.Button2)
        Me.P_Text.Location = New System.Drawing.Point(935, 66)
        Me.P_Text.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.P_Text.Name = "P_Text"
        Me.P_Text.Size = New System.Drawing.Size(449, 174)
        Me.P_Text.TabIndex = 2015
        '
        'B_Sample
        '
        Me.B_Sample.BackColor = System.Drawing.Color.Gray
        Me.B_Sample.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.B_Sample.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Sample.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Sample.ForeColor = System.Drawing.Color.White
        Me.B_Sample.Location = New System.Drawing.Point(198, 36)
        Me.B_Sample.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.B_Sample.Name = "B_Sample"
        Me.B_Sample.Size = New System.Drawing.Size(240, 127)
        Me.B_Sample.TabIndex = 1992
        Me.B_Sample.UseVisualStyleBackColor = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(219, 5)
        Me.Label4.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(132, 20)
        Me.Label4.TabIndex = 1993
        Me.Label4.Text = "SAMPLE ICON"
        '
        'Button1
        '
        Me.Button1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.Button1.FlatAppearance.BorderSize = 0
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.White
        Me.Button1.Location = New System.Drawing.Point(14, 26)
        Me.Button1.BackColor = System.Drawing.Color.Gray
        Me.Button1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(168, 60)
        Me.Button1.TabIndex = 1999
        Me.Button1.Text = "SELECT FORE COLOR"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button2.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.Button2.FlatAppearance.BorderSize = 0
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button2.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.ForeColor = System.Drawing.Color.White
        Me.Button2.Location = New System.Drawing.Point(14, 103)
        Me.Button2.BackColor = System.Drawing.Color.Gray
        Me.Button2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(168, 60)
        Me.Button2.TabIndex = 2000
        Me.Button2.Text = "SELECT BACK COLOR"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(472, 186)
        Me.Label2.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(57, 20)
        Me.Label2.TabIndex = 2017
        Me.Label2.Text = "VAT%"
        '
        'T_VAT_Percentage
        '
        Me.T_VAT_Percentage.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_VAT_Percentage.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_VAT_Percentage.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.T_VAT_Percentage.ForeColor = System.Drawing.Color.Black
        Me.T_VAT_Percentage.Location = New System.Drawing.Point(477, 219)
        Me.T_VAT_Percentage.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_VAT_Percentage.Name = "T_VAT_Percentage"
        Me.T_VAT_Percentage.Size = New System.Drawing.Size(204, 30)
        Me.T_VAT_Percentage.TabIndex = 2016
        '
        'CB_Dynamic_Service
        '
        Me.CB_Dynamic_Service.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CB_Dynamic_Service.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB_Dynamic_Service.ForeColor = System.Drawing.Color.White
        Me.CB_Dynamic_Service.Location = New System.Drawing.Point(935, 17)
        Me.CB_Dynamic_Service.BackColor = System.Drawing.Color.Gray
        Me.CB_Dynamic_Service.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CB_Dynamic_Service.Name = "CB_Dynamic_Service"
        Me.CB_Dynamic_Service.Size = New System.Drawing.Size(235, 29)
        Me.CB_Dynamic_Service.TabIndex = 2018
        Me.CB_Dynamic_Service.Text = "DYNAMIC PRICING"
        Me.CB_Dynamic_Service.UseVisualStyleBackColor = True
        '
        'Frm_Setup_Service_Details
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1398, 361)
        Me.Controls.Add(Me.CB_Dynamic_Service)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.T_VAT_Percentage)
        Me.Controls.Add(Me.P_Text)
        Me.Controls.Add(Me.DG)
        Me.Controls.Add(Me.Button5)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.P_Stock)
        Me.Controls.Add(Me.CB_Link_To_Stock)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.T_Cost_Price)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.T_Selling_Price)
        Me.Controls.Add(Me.T_Description)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Name = "Frm_Setup_Service_Details"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Service Details"
        Me.P_Stock.ResumeLayout(False)
        Me.P_Stock.PerformLayout()
        CType(Me.DG, System.ComponentModel.ISupportInitialize).EndInit()
        Me.P_Text.ResumeLayout(False)
        Me.P_Text.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents T_Description As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents T_Cost_Price As TextBox
    Friend WithEvents Label9 As Label
    Friend WithEvents T_Selling_Price As TextBox
    Friend WithEvents P_Stock As Panel
    Friend WithEvents P_Checked As Panel
    Friend WithEvents B_Import As Button
    Friend WithEvents Label10 As Label
    Friend WithEvents T_Barcode As TextBox
    Friend WithEvents CB_Link_To_Stock As CheckBox
    Friend WithEvents Button3 As Button
    Friend WithEvents Button4 As Button
    Friend WithEvents Button5 As Button
    Friend WithEvents DG As DataGridView
    Friend WithEvents P_Text As Panel
    Friend WithEvents B_Sample As Button
    Friend WithEvents Label4 As Label
    Friend WithEvents Button1 As Button
    Friend WithEvents Button2 As Button
    Friend WithEvents Label2 As Label
    Friend WithEvents T_VAT_Percentage As TextBox
    Friend WithEvents CB_Dynamic_Service As CheckBox
End Class
