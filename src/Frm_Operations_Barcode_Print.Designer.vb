<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Operations_Barcode_Print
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Operations_Barcode_Print))
        Me.T_Line1 = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.B_Print_Barcode = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.T_Line2 = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.T_Line3 = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.T_Line6 = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.T_Line5 = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.T_Line4 = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'T_Line1
        '
        Me.T_Line1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Line1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Line1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Line1.ForeColor = System.Drawing.Color.Black
        Me.T_Line1.Location = New System.Drawing.Point(119, 63)
        Me.T_Line1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Line1.Name = "T_Line1"
        Me.T_Line1.Size = New System.Drawing.Size(485, 26)
        Me.T_Line1.TabIndex = 1900
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(30, 66)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(53, 20)
        Me.Label3.TabIndex = 1901
        Me.Label3.Text = "Line1"
        '
        'B_Print_Barcode
        '
        Me.B_Print_Barcode.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Print_Barcode.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.B_Print_Barcode.FlatAppearance.BorderSize = 0
        Me.B_Print_Barcode.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Print_Barcode.Font = New System.Drawing.Font("Gotham Bold", 10.2!)
        Me.B_Print_Barcode.ForeColor = System.Drawing.Color.White
        Me.B_Print_Barcode.Location = New System.Drawing.Point(729, 63)
        Me.B_Print_Barcode.BackColor = System.Drawing.Color.Gray
        Me.B_Print_Barcode.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.B_Print_Barcode.Name = "B_Print_Barcode"
        Me.B_Print_Barcode.Size = New System.Drawing.Size(256, 50)
        Me.B_Print_Barcode.TabIndex = 1898
        Me.B_Print_Barcode.Text = "PRINT"
        Me.B_Print_Barcode.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Font = New System.Drawing.Font("Gotham Bold", 10.2!)
        Me.Button1.ForeColor = System.Drawing.Color.White
        Me.Button1.Location = New System.Drawing.Point(729, 394)
        Me.Button1.BackColor = System.Drawing.Color.Gray
        Me.Button1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(256, 50)
        Me.Button1.TabIndex = 1899
        Me.Button1.Text = "CLOSE"
        Me.Button1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button1.UseCompatibleTextRendering = True
        Me.Button1.UseVisualStyleBackColor = True
        '
        'T_Line2
        '
        Me.T_Line2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Line2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Line2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Line2.ForeColor = System.Drawing.Color.Black
        Me.T_Line2.Location = New System.Drawing.Point(119, 129)
        Me.T_Line2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Line2.Name = "T_Line2"
        Me.T_Line2.Size = New System.Drawing.Size(485, 26)
        Me.T_Line2.TabIndex = 1902
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(30, 133)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(57, 20)
        Me.Label1.TabIndex = 1903
        Me.Label1.Text = "Line2"
        '
        'T_Line3
        '
        Me.T_Line3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Line3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Line3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Line3.ForeColor = System.Drawing.Color.Black
        Me.T_Line3.Location = New System.Drawing.Point(119, 197)
        Me.T_Line3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Line3.Name = "T_Line3"
        Me.T_Line3.Size = New System.Drawing.Size(485, 26)
        Me.T_Line3.TabIndex = 1904
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(30, 201)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(57, 20)
        Me.Label2.TabIndex = 1905
        Me.Label2.Text = "Line3"
        '
        'T_Line6
        '
        Me.T_Line6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Line6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Line6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Line6.ForeColor = System.Drawing.Color.Black
        Me.T_Line6.Location = New System.Drawing.Point(119, 406)
        Me.T_Line6.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Line6.Name = "T_Line6"
        Me.T_Line6.Size = New System.Drawing.Size(485, 26)
        Me.T_Line6.TabIndex = 1910
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(30, 410)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(57, 20)
        Me.Label4.TabIndex = 1911
        Me.Label4.Text = "Line6"
        '
        'T_Line5
        '
        Me.T_Line5.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Line5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Line5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Line5.ForeColor = System.Drawing.Color.Black
        Me.T_Line5.Location = New System.Drawing.Point(119, 338)
        Me.T_Line5.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Line5.Name = "T_Line5"
        Me.T_Line5.Size = New System.Drawing.Size(485, 26)
        Me.T_Line5.TabIndex = 1908
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(30, 342)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(57, 20)
        Me.Label5.TabIndex = 1909
        Me.Label5.Text = "Line5"
        '
        'T_Line4
        '
        Me.T_Line4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Line4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Line4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Line4.ForeColor = System.Drawing.Color.Black
        Me.T_Line4.Location = New System.Drawing.Point(119, 272)
        Me.T_Line4.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Line4.Name = "T_Line4"
        Me.T_Line4.Size = New System.Drawing.Size(485, 26)
        Me.T_Line4.TabIndex = 1906
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(30, 276)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(58, 20)
        Me.Label6.TabIndex = 1907
        Me.Label6.Text = "Line4"
        '
        'Frm_Operations_Barcode_Print
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1082, 478)
        Me.Controls.Add(Me.T_Line6)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.T_Line5)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.T_Line4)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.T_Line3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.T_Line2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.T_Line1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.B_Print_Barcode)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "Frm_Operations_Barcode_Print"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Barcode Printing"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents T_Line1 As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents B_Print_Barcode As System.Windows.Forms.Button
    Friend WithEvents T_Line2 As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents T_Line3 As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents T_Line6 As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents T_Line5 As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents T_Line4 As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
End Class
