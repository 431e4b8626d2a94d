<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Operations_Inventory_Maintenance_Transfer_Gems_Parcels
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Operations_Inventory_Maintenance_Transfer_Gems_Parcels))
        Me.Button1 = New System.Windows.Forms.Button()
        Me.B_Transfer = New System.Windows.Forms.Button()
        Me.ITalk_GroupBox1 = New SyriLix.iTalk.iTalk_GroupBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.T_Current_Carats_To = New System.Windows.Forms.TextBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.L_Warehouse_To = New System.Windows.Forms.Label()
        Me.CB_Warehouse_To = New System.Windows.Forms.ComboBox()
        Me.T_Barcode_To = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.G_General_Features = New SyriLix.iTalk.iTalk_GroupBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.B_Search = New System.Windows.Forms.Button()
        Me.L_Warehouse = New System.Windows.Forms.Label()
        Me.T_Current_Carats_From = New System.Windows.Forms.TextBox()
        Me.CB_Warehouse_From = New System.Windows.Forms.ComboBox()
        Me.T_Barcode_From = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.T_Carat_Transfer = New System.Windows.Forms.TextBox()
        Me.ITalk_GroupBox1.SuspendLayout()
        Me.G_General_Features.SuspendLayout()
        Me.SuspendLayout()
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.Gray
        Me.Button1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.Button1.FlatAppearance.BorderSize = 0
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.White
        Me.Button1.Location = New System.Drawing.Point(1044, 308)
        Me.Button1.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(194, 58)
        Me.Button1.TabIndex = 18831
        Me.Button1.Text = "Close"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'B_Transfer
        '
        Me.B_Transfer.BackColor = System.Drawing.Color.Gray
        Me.B_Transfer.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Transfer.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.B_Transfer.FlatAppearance.BorderSize = 0
        Me.B_Transfer.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Transfer.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Transfer.ForeColor = System.Drawing.Color.White
        Me.B_Transfer.Location = New System.Drawing.Point(828, 308)
        Me.B_Transfer.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.B_Transfer.Name = "B_Transfer"
        Me.B_Transfer.Size = New System.Drawing.Size(194, 58)
        Me.B_Transfer.TabIndex = 18830
        Me.B_Transfer.Text = "Submit Transfer"
        Me.B_Transfer.UseVisualStyleBackColor = True
        '
        'ITalk_GroupBox1
        '
        Me.ITalk_GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.ITalk_GroupBox1.Controls.Add(Me.Label4)
        Me.ITalk_GroupBox1.Controls.Add(Me.T_Current_Carats_To)
        Me.ITalk_GroupBox1.Controls.Add(Me.Button2)
        Me.ITalk_GroupBox1.Controls.Add(Me.L_Warehouse_To)
        Me.ITalk_GroupBox1.Controls.Add(Me.CB_Warehouse_To)
        Me.ITalk_GroupBox1.Controls.Add(Me.T_Barcode_To)
        Me.ITalk_GroupBox1.Controls.Add(Me.Label1)
        Me.ITalk_GroupBox1.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ITalk_GroupBox1.Location = New System.Drawing.Point(656, 39)
        Me.ITalk_GroupBox1.Margin = New System.Windows.Forms.Padding(4)
        Me.ITalk_GroupBox1.MinimumSize = New System.Drawing.Size(158, 62)
        Me.ITalk_GroupBox1.Name = "ITalk_GroupBox1"
        Me.ITalk_GroupBox1.Padding = New System.Windows.Forms.Padding(6, 34, 6, 6)
        Me.ITalk_GroupBox1.Size = New System.Drawing.Size(582, 231)
        Me.ITalk_GroupBox1.TabIndex = 18829
        Me.ITalk_GroupBox1.Text = "Transfer To"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(19, 160)
        Me.Label4.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(136, 20)
        Me.Label4.TabIndex = 18836
        Me.Label4.Text = "Current Carats"
        '
        'T_Current_Carats_To
        '
        Me.T_Current_Carats_To.BackColor = System.Drawing.Color.White
        Me.T_Current_Carats_To.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Current_Carats_To.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Current_Carats_To.ForeColor = System.Drawing.Color.Black
        Me.T_Current_Carats_To.Location = New System.Drawing.Point(23, 184)
        Me.T_Current_Carats_To.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Current_Carats_To.Name = "T_Current_Carats_To"
        Me.T_Current_Carats_To.ReadOnly = True
        Me.T_Current_Carats_To.Size = New System.Drawing.Size(180, 26)
        Me.T_Current_Carats_To.TabIndex = 18835
        Me.T_Current_Carats_To.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.Gray
        Me.Button2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button2.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.Button2.FlatAppearance.BorderSize = 0
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button2.Font = New System.Drawing.Font("Gotham Bold", 10.2!)
        Me.Button2.ForeColor = System.Drawing.Color.White
        Me.Button2.Location = New System.Drawing.Point(439, 38)
        Me.Button2.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(100, 58)
        Me.Button2.TabIndex = 18833
        Me.Button2.Text = "Search"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'L_Warehouse_To
        '
        Me.L_Warehouse_To.AutoSize = True
        Me.L_Warehouse_To.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Warehouse_To.ForeColor = System.Drawing.Color.Black
        Me.L_Warehouse_To.Location = New System.Drawing.Point(23, 95)
        Me.L_Warehouse_To.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.L_Warehouse_To.Name = "L_Warehouse_To"
        Me.L_Warehouse_To.Size = New System.Drawing.Size(106, 20)
        Me.L_Warehouse_To.TabIndex = 18813
        Me.L_Warehouse_To.Text = "Warehouse"
        '
        'CB_Warehouse_To
        '
        Me.CB_Warehouse_To.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.CB_Warehouse_To.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Warehouse_To.ForeColor = System.Drawing.Color.Black
        Me.CB_Warehouse_To.FormattingEnabled = True
        Me.CB_Warehouse_To.Location = New System.Drawing.Point(23, 119)
        Me.CB_Warehouse_To.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_Warehouse_To.Name = "CB_Warehouse_To"
        Me.CB_Warehouse_To.Size = New System.Drawing.Size(343, 28)
        Me.CB_Warehouse_To.TabIndex = 18814
        '
        'T_Barcode_To
        '
        Me.T_Barcode_To.BackColor = System.Drawing.Color.White
        Me.T_Barcode_To.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Barcode_To.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Barcode_To.ForeColor = System.Drawing.Color.Black
        Me.T_Barcode_To.Location = New System.Drawing.Point(23, 55)
        Me.T_Barcode_To.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Barcode_To.Name = "T_Barcode_To"
        Me.T_Barcode_To.Size = New System.Drawing.Size(343, 26)
        Me.T_Barcode_To.TabIndex = 18803
        Me.T_Barcode_To.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(23, 33)
        Me.Label1.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(80, 20)
        Me.Label1.TabIndex = 18804
        Me.Label1.Text = "Barcode"
        '
        'G_General_Features
        '
        Me.G_General_Features.BackColor = System.Drawing.Color.Transparent
        Me.G_General_Features.Controls.Add(Me.Label3)
        Me.G_General_Features.Controls.Add(Me.B_Search)
        Me.G_General_Features.Controls.Add(Me.L_Warehouse)
        Me.G_General_Features.Controls.Add(Me.T_Current_Carats_From)
        Me.G_General_Features.Controls.Add(Me.CB_Warehouse_From)
        Me.G_General_Features.Controls.Add(Me.T_Barcode_From)
        Me.G_General_Features.Controls.Add(Me.Label2)
        Me.G_General_Features.Controls.Add(Me.Label9)
        Me.G_General_Features.Controls.Add(Me.T_Carat_Transfer)
        Me.G_General_Features.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.G_General_Features.Location = New System.Drawing.Point(28, 39)
        Me.G_General_Features.Margin = New System.Windows.Forms.Padding(4)
        Me.G_General_Features.MinimumSize = New System.Drawing.Size(158, 62)
        Me.G_General_Features.Name = "G_General_Features"
        Me.G_General_Features.Padding = New System.Windows.Forms.Padding(6, 34, 6, 6)
        Me.G_General_Features.Size = New System.Drawing.Size(582, 231)
        Me.G_General_Features.TabIndex = 18828
        Me.G_General_Features.Text = "Transfer From"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(17, 160)
        Me.Label3.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(136, 20)
        Me.Label3.TabIndex = 18834
        Me.Label3.Text = "Current Carats"
        '
        'B_Search
        '
        Me.B_Search.BackColor = System.Drawing.Color.Gray
        Me.B_Search.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Search.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.B_Search.FlatAppearance.BorderSize = 0
        Me.B_Search.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Search.Font = New System.Drawing.Font("Gotham Bold", 10.2!)
        Me.B_Search.ForeColor = System.Drawing.Color.White
        Me.B_Search.Location = New System.Drawing.Point(396, 38)
        Me.B_Search.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.B_Search.Name = "B_Search"
        Me.B_Search.Size = New System.Drawing.Size(100, 58)
        Me.B_Search.TabIndex = 18832
        Me.B_Search.Text = "Search"
        Me.B_Search.UseVisualStyleBackColor = True
        '
        'L_Warehouse
        '
        Me.L_Warehouse.AutoSize = True
        Me.L_Warehouse.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Warehouse.ForeColor = System.Drawing.Color.Black
        Me.L_Warehouse.Location = New System.Drawing.Point(19, 95)
        Me.L_Warehouse.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.L_Warehouse.Name = "L_Warehouse"
        Me.L_Warehouse.Size = New System.Drawing.Size(106, 20)
        Me.L_Warehouse.TabIndex = 18811
        Me.L_Warehouse.Text = "Warehouse"
        '
        'T_Current_Carats_From
        '
        Me.T_Current_Carats_From.BackColor = System.Drawing.Color.White
        Me.T_Current_Carats_From.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Current_Carats_From.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Current_Carats_From.ForeColor = System.Drawing.Color.Black
        Me.T_Current_Carats_From.Location = New System.Drawing.Point(21, 184)
        Me.T_Current_Carats_From.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Current_Carats_From.Name = "T_Current_Carats_From"
        Me.T_Current_Carats_From.ReadOnly = True
        Me.T_Current_Carats_From.Size = New System.Drawing.Size(180, 26)
        Me.T_Current_Carats_From.TabIndex = 18833
        Me.T_Current_Carats_From.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'CB_Warehouse_From
        '
        Me.CB_Warehouse_From.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CB_Warehouse_From.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Warehouse_From.ForeColor = System.Drawing.Color.Black
        Me.CB_Warehouse_From.FormattingEnabled = True
        Me.CB_Warehouse_From.Location = New System.Drawing.Point(19, 119)
        Me.CB_Warehouse_From.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_Warehouse_From.Name = "CB_Warehouse_From"
        Me.CB_Warehouse_From.Size = New System.Drawing.Size(343, 28)
        Me.CB_Warehouse_From.TabIndex = 18812
        '
        'T_Barcode_From
        '
        Me.T_Barcode_From.BackColor = System.Drawing.Color.White
        Me.T_Barcode_From.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Barcode_From.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Barcode_From.ForeColor = System.Drawing.Color.Black
        Me.T_Barcode_From.Location = New System.Drawing.Point(23, 55)
        Me.T_Barcode_From.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Barcode_From.Name = "T_Barcode_From"
        Me.T_Barcode_From.Size = New System.Drawing.Size(343, 26)
        Me.T_Barcode_From.TabIndex = 18803
        Me.T_Barcode_From.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(23, 33)
        Me.Label2.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(80, 20)
        Me.Label2.TabIndex = 18804
        Me.Label2.Text = "Barcode"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(392, 160)
        Me.Label9.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(140, 20)
        Me.Label9.TabIndex = 18827
        Me.Label9.Text = "Transfer Carats"
        '
        'T_Carat_Transfer
        '
        Me.T_Carat_Transfer.BackColor = System.Drawing.Color.White
        Me.T_Carat_Transfer.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Carat_Transfer.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Carat_Transfer.ForeColor = System.Drawing.Color.Black
        Me.T_Carat_Transfer.Location = New System.Drawing.Point(396, 184)
        Me.T_Carat_Transfer.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Carat_Transfer.Name = "T_Carat_Transfer"
        Me.T_Carat_Transfer.Size = New System.Drawing.Size(161, 26)
        Me.T_Carat_Transfer.TabIndex = 18826
        Me.T_Carat_Transfer.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Frm_Operations_Inventory_Maintenance_Transfer_Gems_Parcels
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1269, 409)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.ITalk_GroupBox1)
        Me.Controls.Add(Me.B_Transfer)
        Me.Controls.Add(Me.G_General_Features)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Frm_Operations_Inventory_Maintenance_Transfer_Gems_Parcels"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Operations Inventory Maintenance Transfer Gems Parcels"
        Me.ITalk_GroupBox1.ResumeLayout(False)
        Me.ITalk_GroupBox1.PerformLayout()
        Me.G_General_Features.ResumeLayout(False)
        Me.G_General_Features.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ITalk_GroupBox1 As iTalk.iTalk_GroupBox
    Friend WithEvents L_Warehouse_To As Label
    Friend WithEvents CB_Warehouse_To As ComboBox
    Friend WithEvents T_Barcode_To As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents G_General_Features As iTalk.iTalk_GroupBox
    Friend WithEvents L_Warehouse As Label
    Friend WithEvents CB_Warehouse_From As ComboBox
    Friend WithEvents T_Barcode_From As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents T_Carat_Transfer As TextBox
    Friend WithEvents B_Transfer As Button
    Friend WithEvents Button1 As Button
    Friend WithEvents Button2 As Button
    Friend WithEvents B_Search As Button
    Friend WithEvents Label3 As Label
    Friend WithEvents T_Current_Carats_From As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents T_Current_Carats_To As TextBox
End Class
