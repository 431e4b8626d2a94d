<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Popup_Gems_Discount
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Popup_Gems_Discount))
        Me.T_Old_Price = New System.Windows.Forms.TextBox()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.T_Total_Carats = New System.Windows.Forms.TextBox()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.L_Main_Curr = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.T_New_Price = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.T_Total_Price = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.T_Total_Price_New = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.B_Select = New System.Windows.Forms.Button()
        Me.Panel3.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.SuspendLayout()
        '
        'T_Old_Price
        '
        Me.T_Old_Price.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Old_Price.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Old_Price.Enabled = False
        Me.T_Old_Price.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Old_Price.ForeColor = System.Drawing.Color.Black
        Me.T_Old_Price.Location = New System.Drawing.Point(267, 95)
        Me.T_Old_Price.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Old_Price.Name = "T_Old_Price"
        Me.T_Old_Price.Size = New System.Drawing.Size(207, 28)
        Me.T_Old_Price.TabIndex = 1956
        Me.T_Old_Price.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(34, Byte), Integer))
        Me.Panel4.Location = New System.Drawing.Point(-2, 300)
        Me.Panel4.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(747, 23)
        Me.Panel4.TabIndex = 1940
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.Black
        Me.Label26.Location = New System.Drawing.Point(45, 73)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(141, 20)
        Me.Label26.TabIndex = 1953
        Me.Label26.Text = "TOTAL CARATS"
        '
        'T_Total_Carats
        '
        Me.T_Total_Carats.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Total_Carats.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Total_Carats.Enabled = False
        Me.T_Total_Carats.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Total_Carats.ForeColor = System.Drawing.Color.Black
        Me.T_Total_Carats.Location = New System.Drawing.Point(45, 95)
        Me.T_Total_Carats.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Total_Carats.Name = "T_Total_Carats"
        Me.T_Total_Carats.Size = New System.Drawing.Size(205, 28)
        Me.T_Total_Carats.TabIndex = 1949
        Me.T_Total_Carats.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(34, Byte), Integer))
        Me.Panel3.Controls.Add(Me.Panel4)
        Me.Panel3.Location = New System.Drawing.Point(-1, 48)
        Me.Panel3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(17, 327)
        Me.Panel3.TabIndex = 1952
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(34, Byte), Integer))
        Me.Panel2.Location = New System.Drawing.Point(691, 47)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(17, 327)
        Me.Panel2.TabIndex = 1951
        '
        'L_Main_Curr
        '
        Me.L_Main_Curr.AutoSize = True
        Me.L_Main_Curr.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Main_Curr.ForeColor = System.Drawing.Color.White
        Me.L_Main_Curr.Location = New System.Drawing.Point(215, 6)
        Me.L_Main_Curr.Name = "L_Main_Curr"
        Me.L_Main_Curr.Size = New System.Drawing.Size(210, 36)
        Me.L_Main_Curr.TabIndex = 1875
        Me.L_Main_Curr.Text = "QTY Decision"
        Me.L_Main_Curr.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(34, Byte), Integer))
        Me.Panel1.Controls.Add(Me.Panel5)
        Me.Panel1.Controls.Add(Me.L_Main_Curr)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(705, 49)
        Me.Panel1.TabIndex = 1948
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(34, Byte), Integer))
        Me.Panel5.Controls.Add(Me.Label1)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel5.Location = New System.Drawing.Point(0, 0)
        Me.Panel5.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(705, 49)
        Me.Panel5.TabIndex = 1932
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Gotham Bold", 16.2!)
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(215, 6)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(228, 34)
        Me.Label1.TabIndex = 1875
        Me.Label1.Text = "QTY DECISION"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(45, 156)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(289, 20)
        Me.Label3.TabIndex = 1959
        Me.Label3.Text = "DISCOUNTED PRICE PER CARAT"
        '
        'T_New_Price
        '
        Me.T_New_Price.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_New_Price.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_New_Price.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_New_Price.ForeColor = System.Drawing.Color.Black
        Me.T_New_Price.Location = New System.Drawing.Point(45, 180)
        Me.T_New_Price.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_New_Price.Name = "T_New_Price"
        Me.T_New_Price.Size = New System.Drawing.Size(205, 28)
        Me.T_New_Price.TabIndex = 1958
        Me.T_New_Price.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(273, 73)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(166, 20)
        Me.Label2.TabIndex = 1957
        Me.Label2.Text = "PRICE PER CARAT"
        '
        'T_Total_Price
        '
        Me.T_Total_Price.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Total_Price.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Total_Price.Enabled = False
        Me.T_Total_Price.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Total_Price.ForeColor = System.Drawing.Color.Black
        Me.T_Total_Price.Location = New System.Drawing.Point(503, 95)
        Me.T_Total_Price.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Total_Price.Name = "T_Total_Price"
        Me.T_Total_Price.Size = New System.Drawing.Size(172, 28)
        Me.T_Total_Price.TabIndex = 1961
        Me.T_Total_Price.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(498, 71)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(155, 20)
        Me.Label4.TabIndex = 1962
        Me.Label4.Text = "ORIGINAL PRICE"
        '
        'T_Total_Price_New
        '
        Me.T_Total_Price_New.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Total_Price_New.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Total_Price_New.Enabled = False
        Me.T_Total_Price_New.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Total_Price_New.ForeColor = System.Drawing.Color.Black
        Me.T_Total_Price_New.Location = New System.Drawing.Point(45, 286)
        Me.T_Total_Price_New.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Total_Price_New.Name = "T_Total_Price_New"
        Me.T_Total_Price_New.Size = New System.Drawing.Size(172, 28)
        Me.T_Total_Price_New.TabIndex = 1963
        Me.T_Total_Price_New.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(45, 262)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(123, 20)
        Me.Label5.TabIndex = 1964
        Me.Label5.Text = "TOTAL PRICE"
        '
        'Button1
        '
        Me.Button1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.Button1.FlatAppearance.BorderSize = 0
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.White
        Me.Button1.Location = New System.Drawing.Point(503, 271)
        Me.Button1.BackColor = System.Drawing.Color.Gray
        Me.Button1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(173, 80)
        Me.Button1.TabIndex = 1960
        Me.Button1.Text = "CANCEL"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'B_Select
        '
        Me.B_Select.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Select.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.B_Select.FlatAppearance.BorderSize = 0
        Me.B_Select.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Select.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Select.ForeColor = System.Drawing.Color.White
        Me.B_Select.Location = New System.Drawing.Point(503, 166)
        Me.B_Select.BackColor = System.Drawing.Color.Gray
        Me.B_Select.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.B_Select.Name = "B_Select"
        Me.B_Select.Size = New System.Drawing.Size(173, 80)
        Me.B_Select.TabIndex = 1950
        Me.B_Select.Text = "SET DISCOUNT"
        Me.B_Select.UseVisualStyleBackColor = True
        '
        'Frm_Popup_Gems_Discount
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(705, 372)
        Me.Controls.Add(Me.T_Total_Price_New)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.T_Total_Price)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.T_Old_Price)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Label26)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.T_New_Price)
        Me.Controls.Add(Me.B_Select)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.T_Total_Carats)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "Frm_Popup_Gems_Discount"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Gems Discount"
        Me.Panel3.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents T_Old_Price As TextBox
    Friend WithEvents Panel4 As Panel
    Friend WithEvents Label26 As Label
    Friend WithEvents T_Total_Carats As TextBox
    Friend WithEvents Panel3 As Panel
    Friend WithEvents Panel2 As Panel
    Friend WithEvents L_Main_Curr As Label
    Friend WithEvents Panel1 As Panel
    Friend WithEvents Panel5 As Panel
    Friend WithEvents Label1 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents T_New_Price As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents B_Select As Button
    Friend WithEvents Button1 As Button
    Friend WithEvents T_Total_Price As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents T_Total_Price_New As TextBox
    Friend WithEvents Label5 As Label
End Class
