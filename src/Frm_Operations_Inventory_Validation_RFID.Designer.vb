<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Operations_Inventory_Validation_RFID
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
        Me.T_Tags = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.CB_Location = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.CB_Warehouse = New System.Windows.Forms.ComboBox()
        Me.B_Validate = New System.Windows.Forms.Button()
        Me.B_Remaining = New System.Windows.Forms.Button()
        Me.CB_SHOW_IMAGES = New System.Windows.Forms.CheckBox()
        Me.DG = New System.Windows.Forms.DataGridView()
        Me.L_Count = New System.Windows.Forms.Label()
        Me.B_Print = New System.Windows.Forms.Button()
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
        Me.Label1.Text = "Scanned Tags"
        Me.Label1.TabIndex = 0
        '
        'T_Tags
        '
        Me.T_Tags.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Tags.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Tags.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Tags.Location = New System.Drawing.Point(20, 32)
        Me.T_Tags.Name = "T_Tags"
        Me.T_Tags.Multiline = True
        Me.T_Tags.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.T_Tags.Size = New System.Drawing.Size(220, 430)
        Me.T_Tags.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(260, 10)
        Me.Label2.Name = "Label2"
        Me.Label2.Text = "Location"
        Me.Label2.TabIndex = 2
        '
        'CB_Location
        '
        Me.CB_Location.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB_Location.Location = New System.Drawing.Point(260, 32)
        Me.CB_Location.Name = "CB_Location"
        Me.CB_Location.Size = New System.Drawing.Size(160, 24)
        Me.CB_Location.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(440, 10)
        Me.Label3.Name = "Label3"
        Me.Label3.Text = "Warehouse"
        Me.Label3.TabIndex = 4
        '
        'CB_Warehouse
        '
        Me.CB_Warehouse.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB_Warehouse.Location = New System.Drawing.Point(440, 32)
        Me.CB_Warehouse.Name = "CB_Warehouse"
        Me.CB_Warehouse.Size = New System.Drawing.Size(180, 24)
        Me.CB_Warehouse.TabIndex = 5
        '
        'B_Validate
        '
        Me.B_Validate.BackColor = System.Drawing.Color.Gray
        Me.B_Validate.FlatAppearance.BorderSize = 0
        Me.B_Validate.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Validate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Validate.ForeColor = System.Drawing.Color.White
        Me.B_Validate.Location = New System.Drawing.Point(640, 20)
        Me.B_Validate.Name = "B_Validate"
        Me.B_Validate.Size = New System.Drawing.Size(119, 45)
        Me.B_Validate.Text = "Validate"
        Me.B_Validate.TabIndex = 6
        '
        'B_Remaining
        '
        Me.B_Remaining.BackColor = System.Drawing.Color.Gray
        Me.B_Remaining.FlatAppearance.BorderSize = 0
        Me.B_Remaining.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Remaining.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Remaining.ForeColor = System.Drawing.Color.White
        Me.B_Remaining.Location = New System.Drawing.Point(770, 20)
        Me.B_Remaining.Name = "B_Remaining"
        Me.B_Remaining.Size = New System.Drawing.Size(110, 45)
        Me.B_Remaining.Text = "Remaining Items"
        Me.B_Remaining.TabIndex = 7
        '
        'CB_SHOW_IMAGES
        '
        Me.CB_SHOW_IMAGES.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB_SHOW_IMAGES.AutoSize = True
        Me.CB_SHOW_IMAGES.Location = New System.Drawing.Point(640, 72)
        Me.CB_SHOW_IMAGES.Name = "CB_SHOW_IMAGES"
        Me.CB_SHOW_IMAGES.Text = "Show Images"
        Me.CB_SHOW_IMAGES.TabIndex = 8
        '
        'DG
        '
        Me.DG.AllowUserToAddRows = False
        Me.DG.BackgroundColor = System.Drawing.Color.White
        Me.DG.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG.ReadOnly = True
        Me.DG.RowHeadersVisible = False
        Me.DG.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DG.Location = New System.Drawing.Point(260, 100)
        Me.DG.Name = "DG"
        Me.DG.Size = New System.Drawing.Size(620, 370)
        Me.DG.TabIndex = 9
        '
        'L_Count
        '
        Me.L_Count.AutoSize = True
        Me.L_Count.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Count.Location = New System.Drawing.Point(260, 485)
        Me.L_Count.Name = "L_Count"
        Me.L_Count.Text = ""
        Me.L_Count.TabIndex = 10
        '
        'B_Print
        '
        Me.B_Print.BackColor = System.Drawing.Color.Gray
        Me.B_Print.FlatAppearance.BorderSize = 0
        Me.B_Print.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Print.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Print.ForeColor = System.Drawing.Color.White
        Me.B_Print.Location = New System.Drawing.Point(630, 480)
        Me.B_Print.Name = "B_Print"
        Me.B_Print.Size = New System.Drawing.Size(119, 45)
        Me.B_Print.Text = "Print"
        Me.B_Print.TabIndex = 11
        '
        'Button4
        '
        Me.Button4.BackColor = System.Drawing.Color.Gray
        Me.Button4.FlatAppearance.BorderSize = 0
        Me.Button4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button4.ForeColor = System.Drawing.Color.White
        Me.Button4.Location = New System.Drawing.Point(761, 480)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(119, 45)
        Me.Button4.Text = "Close"
        Me.Button4.TabIndex = 12
        '
        'Frm_Operations_Inventory_Validation_RFID
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(900, 540)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.T_Tags)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.CB_Location)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.CB_Warehouse)
        Me.Controls.Add(Me.B_Validate)
        Me.Controls.Add(Me.B_Remaining)
        Me.Controls.Add(Me.CB_SHOW_IMAGES)
        Me.Controls.Add(Me.DG)
        Me.Controls.Add(Me.L_Count)
        Me.Controls.Add(Me.B_Print)
        Me.Controls.Add(Me.Button4)
        Me.Name = "Frm_Operations_Inventory_Validation_RFID"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "RFID Inventory Validation"
        CType(Me.DG, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents T_Tags As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents CB_Location As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents CB_Warehouse As System.Windows.Forms.ComboBox
    Friend WithEvents B_Validate As System.Windows.Forms.Button
    Friend WithEvents B_Remaining As System.Windows.Forms.Button
    Friend WithEvents CB_SHOW_IMAGES As System.Windows.Forms.CheckBox
    Friend WithEvents DG As System.Windows.Forms.DataGridView
    Friend WithEvents L_Count As System.Windows.Forms.Label
    Friend WithEvents B_Print As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
End Class
