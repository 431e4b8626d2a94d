<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_User_Maintenance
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.T_Search = New System.Windows.Forms.TextBox()
        Me.DG = New System.Windows.Forms.DataGridView()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.T_Code = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.CB_Profile = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.CB_Warehouse = New System.Windows.Forms.ComboBox()
        Me.B_Save = New System.Windows.Forms.Button()
        Me.B_Details = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        CType(Me.DG, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(20, 10)
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "Search"
        Me.Label1.TabIndex = 0
        '
        'T_Search
        '
        Me.T_Search.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Search.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Search.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Search.Location = New System.Drawing.Point(20, 32)
        Me.T_Search.Name = "T_Search"
        Me.T_Search.Size = New System.Drawing.Size(250, 22)
        Me.T_Search.TabIndex = 1
        '
        'DG
        '
        Me.DG.AllowUserToAddRows = False
        Me.DG.BackgroundColor = System.Drawing.Color.White
        Me.DG.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG.ReadOnly = True
        Me.DG.RowHeadersVisible = False
        Me.DG.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DG.Location = New System.Drawing.Point(20, 65)
        Me.DG.Name = "DG"
        Me.DG.Size = New System.Drawing.Size(640, 430)
        Me.DG.TabIndex = 2
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(680, 65)
        Me.Label2.Name = "Label2"
        Me.Label2.Text = "Code"
        Me.Label2.TabIndex = 3
        '
        'T_Code
        '
        Me.T_Code.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Code.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Code.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Code.Location = New System.Drawing.Point(680, 87)
        Me.T_Code.Name = "T_Code"
        Me.T_Code.Size = New System.Drawing.Size(200, 22)
        Me.T_Code.TabIndex = 4
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(680, 120)
        Me.Label3.Name = "Label3"
        Me.Label3.Text = "Profile"
        Me.Label3.TabIndex = 5
        '
        'CB_Profile
        '
        Me.CB_Profile.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB_Profile.Location = New System.Drawing.Point(680, 142)
        Me.CB_Profile.Name = "CB_Profile"
        Me.CB_Profile.Size = New System.Drawing.Size(200, 24)
        Me.CB_Profile.TabIndex = 6
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(680, 175)
        Me.Label4.Name = "Label4"
        Me.Label4.Text = "Warehouse"
        Me.Label4.TabIndex = 7
        '
        'CB_Warehouse
        '
        Me.CB_Warehouse.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB_Warehouse.Location = New System.Drawing.Point(680, 197)
        Me.CB_Warehouse.Name = "CB_Warehouse"
        Me.CB_Warehouse.Size = New System.Drawing.Size(200, 24)
        Me.CB_Warehouse.TabIndex = 8
        '
        'B_Save
        '
        Me.B_Save.BackColor = System.Drawing.Color.Gray
        Me.B_Save.FlatAppearance.BorderSize = 0
        Me.B_Save.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Save.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Save.ForeColor = System.Drawing.Color.White
        Me.B_Save.Location = New System.Drawing.Point(680, 240)
        Me.B_Save.Name = "B_Save"
        Me.B_Save.Size = New System.Drawing.Size(119, 45)
        Me.B_Save.Text = "Save"
        Me.B_Save.TabIndex = 9
        '
        'B_Details
        '
        Me.B_Details.BackColor = System.Drawing.Color.Gray
        Me.B_Details.FlatAppearance.BorderSize = 0
        Me.B_Details.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Details.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Details.ForeColor = System.Drawing.Color.White
        Me.B_Details.Location = New System.Drawing.Point(680, 295)
        Me.B_Details.Name = "B_Details"
        Me.B_Details.Size = New System.Drawing.Size(119, 45)
        Me.B_Details.Text = "User Details"
        Me.B_Details.TabIndex = 10
        '
        'Button4
        '
        Me.Button4.BackColor = System.Drawing.Color.Gray
        Me.Button4.FlatAppearance.BorderSize = 0
        Me.Button4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button4.ForeColor = System.Drawing.Color.White
        Me.Button4.Location = New System.Drawing.Point(680, 450)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(119, 45)
        Me.Button4.Text = "Close"
        Me.Button4.TabIndex = 11
        '
        'Frm_User_Maintenance
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(900, 520)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.T_Search)
        Me.Controls.Add(Me.DG)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.T_Code)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.CB_Profile)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.CB_Warehouse)
        Me.Controls.Add(Me.B_Save)
        Me.Controls.Add(Me.B_Details)
        Me.Controls.Add(Me.Button4)
        Me.Name = "Frm_User_Maintenance"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "User / Employee Maintenance"
        CType(Me.DG, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents T_Search As System.Windows.Forms.TextBox
    Friend WithEvents DG As System.Windows.Forms.DataGridView
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents T_Code As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents CB_Profile As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents CB_Warehouse As System.Windows.Forms.ComboBox
    Friend WithEvents B_Save As System.Windows.Forms.Button
    Friend WithEvents B_Details As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
End Class
