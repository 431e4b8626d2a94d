<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Operations_Create_Return_Barcode_Label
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Operations_Create_Return_Barcode_Label))
        Me.T_Ref_Number = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.DTP_Expiry_Date = New System.Windows.Forms.DateTimePicker()
        Me.T_DESCRIPTION = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.B_Save1 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'T_Ref_Number
        '
        Me.T_Ref_Number.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Ref_Number.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Ref_Number.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Ref_Number.ForeColor = System.Drawing.Color.Black
        Me.T_Ref_Number.Location = New System.Drawing.Point(39, 72)
        Me.T_Ref_Number.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Ref_Number.Name = "T_Ref_Number"
        Me.T_Ref_Number.Size = New System.Drawing.Size(253, 34)
        Me.T_Ref_Number.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Gotham Bold", 12.0!)
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(46, 39)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(115, 24)
        Me.Label1.TabIndex = 1933
        Me.Label1.Text = "BARCODE"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Gotham Bold", 12.0!)
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(404, 38)
        Me.Label2.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(129, 24)
        Me.Label2.TabIndex = 1936
        Me.Label2.Text = "Expiry Date"
        '
        'DTP_Expiry_Date
        '
        Me.DTP_Expiry_Date.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTP_Expiry_Date.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.DTP_Expiry_Date.Location = New System.Drawing.Point(397, 72)
        Me.DTP_Expiry_Date.Margin = New System.Windows.Forms.Padding(5)
        Me.DTP_Expiry_Date.Name = "DTP_Expiry_Date"
        Me.DTP_Expiry_Date.Size = New System.Drawing.Size(213, 34)
        Me.DTP_Expiry_Date.TabIndex = 2
        '
        'T_DESCRIPTION
        '
        Me.T_DESCRIPTION.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_DESCRIPTION.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_DESCRIPTION.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_DESCRIPTION.ForeColor = System.Drawing.Color.Black
        Me.T_DESCRIPTION.Location = New System.Drawing.Point(39, 193)
        Me.T_DESCRIPTION.Margin = New System.Windows.Forms.Padding(4)
        Me.T_DESCRIPTION.Name = "T_DESCRIPTION"
        Me.T_DESCRIPTION.Size = New System.Drawing.Size(571, 34)
        Me.T_DESCRIPTION.TabIndex = 1937
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Gotham Bold", 12.0!)
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(46, 160)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(321, 24)
        Me.Label3.TabIndex = 1938
        Me.Label3.Text = "DESCRIPTION / REFERENCE #"
        '
        'B_Save1
        '
        Me.B_Save1.BackColor = System.Drawing.Color.Gray
        Me.B_Save1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Save1.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Save1.FlatAppearance.BorderSize = 0
        Me.B_Save1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Save1.Font = New System.Drawing.Font("Gotham Bold", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Save1.ForeColor = System.Drawing.Color.White
        Me.B_Save1.Location = New System.Drawing.Point(31, 409)
        Me.B_Save1.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.B_Save1.Name = "B_Save1"
        Me.B_Save1.Size = New System.Drawing.Size(576, 54)
        Me.B_Save1.TabIndex = 2023
        Me.B_Save1.Text = "CLOSE"
        Me.B_Save1.UseVisualStyleBackColor = False
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.Gray
        Me.Button1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.Button1.FlatAppearance.BorderSize = 0
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Font = New System.Drawing.Font("Gotham Bold", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.White
        Me.Button1.Location = New System.Drawing.Point(32, 302)
        Me.Button1.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(575, 54)
        Me.Button1.TabIndex = 2024
        Me.Button1.Text = "PRINT BARCODE RETURN"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'Frm_Operations_Create_Return_Barcode_Label
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(678, 507)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.B_Save1)
        Me.Controls.Add(Me.T_DESCRIPTION)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.DTP_Expiry_Date)
        Me.Controls.Add(Me.T_Ref_Number)
        Me.Controls.Add(Me.Label1)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "Frm_Operations_Create_Return_Barcode_Label"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Operations Create Return Barcode Label"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents T_Ref_Number As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents DTP_Expiry_Date As DateTimePicker
    Friend WithEvents T_DESCRIPTION As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents B_Save1 As Button
    Friend WithEvents Button1 As Button
End Class
