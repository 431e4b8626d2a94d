<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Shopfiy_Fetch_Orders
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Shopfiy_Fetch_Orders))
        Me.DG_Details = New System.Windows.Forms.DataGridView()
        Me.B_Import = New System.Windows.Forms.Button()
        Me.B_Push = New System.Windows.Forms.Button()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.DTP_From = New System.Windows.Forms.DateTimePicker()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.DTP_TO = New System.Windows.Forms.DateTimePicker()
        Me.B_IMPORT_SELECTED = New System.Windows.Forms.Button()
        Me.DG_Main = New System.Windows.Forms.DataGridView()
        Me.Column1 = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.B_Push_Online_Orders = New System.Windows.Forms.Button()
        Me.PB_Image = New System.Windows.Forms.PictureBox()
        Me.DG_Temp = New System.Windows.Forms.DataGridView()
        Me.L_Warehouse = New System.Windows.Forms.Label()
        Me.CB_Warehouse = New System.Windows.Forms.ComboBox()
        CType(Me.DG_Details, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DG_Main, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB_Image, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DG_Temp, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DG_Details
        '
        Me.DG_Details.AllowUserToAddRows = False
        Me.DG_Details.AllowUserToDeleteRows = False
        Me.DG_Details.BackgroundColor = System.Drawing.Color.White
        Me.DG_Details.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG_Details.Location = New System.Drawing.Point(19, 682)
        Me.DG_Details.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.DG_Details.Name = "DG_Details"
        Me.DG_Details.ReadOnly = True
        Me.DG_Details.RowHeadersWidth = 51
        Me.DG_Details.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DG_Details.Size = New System.Drawing.Size(1243, 120)
        Me.DG_Details.TabIndex = 2
        '
        'B_Import
        '
        Me.B_Import.BackColor = System.Drawing.Color.Gray
        Me.B_Import.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Import.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Import.FlatAppearance.BorderSize = 0
        Me.B_Import.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Import.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Import.ForeColor = System.Drawing.Color.White
        Me.B_Import.Location = New System.Drawing.Point(815, 27)
        Me.B_Import.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.B_Import.Name = "B_Import"
        Me.B_Import.Size = New System.Drawing.Size(306, 62)
        Me.B_Import.TabIndex = 18650
        Me.B_Import.Text = "IMPORT ALL SALES"
        Me.B_Import.UseVisualStyleBackColor = False
        '
        'B_Push
        '
        Me.B_Push.BackColor = System.Drawing.Color.Gray
        Me.B_Push.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Push.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Push.FlatAppearance.BorderSize = 0
        Me.B_Push.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Push.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Push.ForeColor = System.Drawing.Color.White
        Me.B_Push.Location = New System.Drawing.Point(397, 27)
        Me.B_Push.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.B_Push.Name = "B_Push"
        Me.B_Push.Size = New System.Drawing.Size(293, 62)
        Me.B_Push.TabIndex = 18649
        Me.B_Push.Text = "VIEW MY ORDERS"
        Me.B_Push.UseVisualStyleBackColor = False
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Location = New System.Drawing.Point(47, 27)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(61, 20)
        Me.Label15.TabIndex = 18652
        Me.Label15.Text = "FROM"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DTP_From
        '
        Me.DTP_From.CalendarForeColor = System.Drawing.Color.Navy
        Me.DTP_From.CalendarTitleForeColor = System.Drawing.Color.Navy
        Me.DTP_From.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTP_From.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTP_From.Location = New System.Drawing.Point(158, 27)
        Me.DTP_From.Margin = New System.Windows.Forms.Padding(6, 5, 6, 5)
        Me.DTP_From.Name = "DTP_From"
        Me.DTP_From.Size = New System.Drawing.Size(181, 26)
        Me.DTP_From.TabIndex = 18651
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(47, 75)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(33, 20)
        Me.Label1.TabIndex = 18654
        Me.Label1.Text = "TO"
        '
        'DTP_TO
        '
        Me.DTP_TO.CalendarForeColor = System.Drawing.Color.Navy
        Me.DTP_TO.CalendarTitleForeColor = System.Drawing.Color.Navy
        Me.DTP_TO.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTP_TO.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTP_TO.Location = New System.Drawing.Point(158, 74)
        Me.DTP_TO.Margin = New System.Windows.Forms.Padding(6, 5, 6, 5)
        Me.DTP_TO.Name = "DTP_TO"
        Me.DTP_TO.Size = New System.Drawing.Size(181, 26)
        Me.DTP_TO.TabIndex = 18653
        '
        'B_IMPORT_SELECTED
        '
        Me.B_IMPORT_SELECTED.BackColor = System.Drawing.Color.Gray
        Me.B_IMPORT_SELECTED.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_IMPORT_SELECTED.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_IMPORT_SELECTED.FlatAppearance.BorderSize = 0
        Me.B_IMPORT_SELECTED.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_IMPORT_SELECTED.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_IMPORT_SELECTED.ForeColor = System.Drawing.Color.White
        Me.B_IMPORT_SELECTED.Location = New System.Drawing.Point(970, 819)
        Me.B_IMPORT_SELECTED.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.B_IMPORT_SELECTED.Name = "B_IMPORT_SELECTED"
        Me.B_IMPORT_SELECTED.Size = New System.Drawing.Size(292, 62)
        Me.B_IMPORT_SELECTED.TabIndex = 18655
        Me.B_IMPORT_SELECTED.Text = "IMPORT SELECTED SALE JOB"
        Me.B_IMPORT_SELECTED.UseVisualStyleBackColor = False
        '
        'DG_Main
        '
        Me.DG_Main.AllowUserToAddRows = False
        Me.DG_Main.AllowUserToDeleteRows = False
        Me.DG_Main.BackgroundColor = System.Drawing.Color.White
        Me.DG_Main.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG_Main.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1})
        Me.DG_Main.Location = New System.Drawing.Point(19, 163)
        Me.DG_Main.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.DG_Main.Name = "DG_Main"
        Me.DG_Main.ReadOnly = True
        Me.DG_Main.RowHeadersVisible = False
        Me.DG_Main.RowHeadersWidth = 51
        Me.DG_Main.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DG_Main.Size = New System.Drawing.Size(1532, 472)
        Me.DG_Main.TabIndex = 18656
        '
        'Column1
        '
        Me.Column1.Frozen = True
        Me.Column1.HeaderText = "SELECT"
        Me.Column1.MinimumWidth = 6
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        Me.Column1.Width = 125
        '
        'B_Push_Online_Orders
        '
        Me.B_Push_Online_Orders.BackColor = System.Drawing.Color.Gray
        Me.B_Push_Online_Orders.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Push_Online_Orders.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Push_Online_Orders.FlatAppearance.BorderSize = 0
        Me.B_Push_Online_Orders.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Push_Online_Orders.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Push_Online_Orders.ForeColor = System.Drawing.Color.White
        Me.B_Push_Online_Orders.Location = New System.Drawing.Point(557, 819)
        Me.B_Push_Online_Orders.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.B_Push_Online_Orders.Name = "B_Push_Online_Orders"
        Me.B_Push_Online_Orders.Size = New System.Drawing.Size(318, 62)
        Me.B_Push_Online_Orders.TabIndex = 18657
        Me.B_Push_Online_Orders.Text = "PUSH TO ONLINE ORDER"
        Me.B_Push_Online_Orders.UseVisualStyleBackColor = False
        '
        'PB_Image
        '
        Me.PB_Image.BackColor = System.Drawing.Color.Lime
        Me.PB_Image.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PB_Image.Location = New System.Drawing.Point(1438, 747)
        Me.PB_Image.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.PB_Image.Name = "PB_Image"
        Me.PB_Image.Size = New System.Drawing.Size(83, 66)
        Me.PB_Image.TabIndex = 18828
        Me.PB_Image.TabStop = False
        Me.PB_Image.Visible = False
        '
        'DG_Temp
        '
        Me.DG_Temp.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG_Temp.Location = New System.Drawing.Point(1374, 747)
        Me.DG_Temp.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.DG_Temp.Name = "DG_Temp"
        Me.DG_Temp.RowHeadersWidth = 57
        Me.DG_Temp.Size = New System.Drawing.Size(57, 62)
        Me.DG_Temp.TabIndex = 18829
        Me.DG_Temp.Visible = False
        '
        'L_Warehouse
        '
        Me.L_Warehouse.AutoSize = True
        Me.L_Warehouse.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Warehouse.ForeColor = System.Drawing.Color.Black
        Me.L_Warehouse.Location = New System.Drawing.Point(1283, 37)
        Me.L_Warehouse.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.L_Warehouse.Name = "L_Warehouse"
        Me.L_Warehouse.Size = New System.Drawing.Size(119, 20)
        Me.L_Warehouse.TabIndex = 18830
        Me.L_Warehouse.Text = "WAREHOUSE"
        '
        'CB_Warehouse
        '
        Me.CB_Warehouse.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.CB_Warehouse.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Warehouse.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Warehouse.ForeColor = System.Drawing.Color.Black
        Me.CB_Warehouse.FormattingEnabled = True
        Me.CB_Warehouse.Location = New System.Drawing.Point(1288, 61)
        Me.CB_Warehouse.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_Warehouse.Name = "CB_Warehouse"
        Me.CB_Warehouse.Size = New System.Drawing.Size(174, 28)
        Me.CB_Warehouse.TabIndex = 18831
        '
        'Frm_Shopfiy_Fetch_Orders
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1565, 894)
        Me.Controls.Add(Me.L_Warehouse)
        Me.Controls.Add(Me.CB_Warehouse)
        Me.Controls.Add(Me.DG_Temp)
        Me.Controls.Add(Me.PB_Image)
        Me.Controls.Add(Me.B_Push_Online_Orders)
        Me.Controls.Add(Me.DG_Main)
        Me.Controls.Add(Me.B_IMPORT_SELECTED)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.DTP_From)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.DTP_TO)
        Me.Controls.Add(Me.B_Import)
        Me.Controls.Add(Me.B_Push)
        Me.Controls.Add(Me.DG_Details)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.Name = "Frm_Shopfiy_Fetch_Orders"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Fetch Orders"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.DG_Details, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DG_Main, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB_Image, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DG_Temp, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents DG_Details As DataGridView
    Friend WithEvents B_Push As Button
    Friend WithEvents B_Import As Button
    Friend WithEvents Label15 As Label
    Friend WithEvents DTP_From As DateTimePicker
    Friend WithEvents Label1 As Label
    Friend WithEvents DTP_TO As DateTimePicker
    Friend WithEvents B_IMPORT_SELECTED As Button
    Friend WithEvents DG_Main As DataGridView
    Friend WithEvents Column1 As DataGridViewButtonColumn
    Friend WithEvents B_Push_Online_Orders As Button
    Friend WithEvents PB_Image As PictureBox
    Friend WithEvents DG_Temp As DataGridView
    Friend WithEvents L_Warehouse As Label
    Friend WithEvents CB_Warehouse As ComboBox
End Class
