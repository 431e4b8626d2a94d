<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Setup_Stock_Type_Defaults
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Setup_Stock_Type_Defaults))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.T_22K = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.T_24K = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.T_14K = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.T_21K = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.T_18K = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.T_9K = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.T_Gold_OZ = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.T_995 = New System.Windows.Forms.TextBox()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.B_Delete = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.B_Update = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.DG2 = New System.Windows.Forms.DataGridView()
        Me.Column1 = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.L_Gold_995 = New System.Windows.Forms.Label()
        Me.T_G995K = New System.Windows.Forms.TextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.T_G22K = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.T_G24K = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.T_G14K = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.T_G21K = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.T_G18K = New System.Windows.Forms.TextBox()
        Me.DG_Temp = New System.Windows.Forms.DataGridView()
        Me.CB_Warehouse = New System.Windows.Forms.ComboBox()
        Me.L_Warehouse_Transfer = New System.Windows.Forms.Label()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.B_Add = New System.Windows.Forms.Button()
        Me.DG_Exclude = New System.Windows.Forms.DataGridView()
        Me.DataGridViewButtonColumn1 = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.T_Barcode_Exclude = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.T_GD_SILVER = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.T_GD_GEMS = New System.Windows.Forms.TextBox()
        Me.B_GD_DELETE = New System.Windows.Forms.Button()
        Me.B_CLOSE = New System.Windows.Forms.Button()
        Me.B_GD_UPDATE = New System.Windows.Forms.Button()
        Me.B_GD_ADD = New System.Windows.Forms.Button()
        Me.DG3 = New System.Windows.Forms.DataGridView()
        Me.DataGridViewButtonColumn2 = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.T_GD_995 = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.T_GD_22 = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.T_GD_24 = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.T_GD_14 = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.T_GD_21 = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.T_GD_18 = New System.Windows.Forms.TextBox()
        Me.DataGridView2 = New System.Windows.Forms.DataGridView()
        Me.CB_GD_Warehouse = New System.Windows.Forms.ComboBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        CType(Me.DG2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DG_Temp, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage3.SuspendLayout()
        CType(Me.DG_Exclude, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage4.SuspendLayout()
        CType(Me.DG3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.Black
        Me.Label23.Location = New System.Drawing.Point(520, 232)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(115, 20)
        Me.Label23.TabIndex = 2023
        Me.Label23.Text = "22K  (dflt 917)"
        '
        'T_22K
        '
        Me.T_22K.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_22K.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_22K.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_22K.ForeColor = System.Drawing.Color.Black
        Me.T_22K.Location = New System.Drawing.Point(521, 262)
        Me.T_22K.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_22K.Name = "T_22K"
        Me.T_22K.Size = New System.Drawing.Size(146, 26)
        Me.T_22K.TabIndex = 5
        Me.T_22K.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.Black
        Me.Label20.Location = New System.Drawing.Point(706, 232)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(137, 20)
        Me.Label20.TabIndex = 2021
        Me.Label20.Text = "24K  (dflt 999.99)"
        '
        'T_24K
        '
        Me.T_24K.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_24K.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_24K.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_24K.ForeColor = System.Drawing.Color.Black
        Me.T_24K.Location = New System.Drawing.Point(696, 262)
        Me.T_24K.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_24K.Name = "T_24K"
        Me.T_24K.Size = New System.Drawing.Size(143, 26)
        Me.T_24K.TabIndex = 6
        Me.T_24K.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(534, 152)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(115, 20)
        Me.Label10.TabIndex = 2019
        Me.Label10.Text = "14K  (dflt 585)"
        '
        'T_14K
        '
        Me.T_14K.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_14K.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_14K.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_14K.ForeColor = System.Drawing.Color.Black
        Me.T_14K.Location = New System.Drawing.Point(524, 178)
        Me.T_14K.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_14K.Name = "T_14K"
        Me.T_14K.Size = New System.Drawing.Size(143, 26)
        Me.T_14K.TabIndex = 2
        Me.T_14K.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(356, 232)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(115, 20)
        Me.Label9.TabIndex = 2017
        Me.Label9.Text = "21K  (dflt 875)"
        '
        'T_21K
        '
        Me.T_21K.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_21K.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_21K.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_21K.ForeColor = System.Drawing.Color.Black
        Me.T_21K.Location = New System.Drawing.Point(351, 262)
        Me.T_21K.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_21K.Name = "T_21K"
        Me.T_21K.Size = New System.Drawing.Size(143, 26)
        Me.T_21K.TabIndex = 4
        Me.T_21K.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(706, 152)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(115, 20)
        Me.Label8.TabIndex = 2015
        Me.Label8.Text = "18K  (dflt 750)"
        '
        'T_18K
        '
        Me.T_18K.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_18K.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_18K.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_18K.ForeColor = System.Drawing.Color.Black
        Me.T_18K.Location = New System.Drawing.Point(696, 178)
        Me.T_18K.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_18K.Name = "T_18K"
        Me.T_18K.Size = New System.Drawing.Size(143, 26)
        Me.T_18K.TabIndex = 3
        Me.T_18K.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(347, 152)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(101, 20)
        Me.Label1.TabIndex = 2027
        Me.Label1.Text = "9K (dflt 375)"
        '
        'T_9K
        '
        Me.T_9K.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_9K.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_9K.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_9K.ForeColor = System.Drawing.Color.Black
        Me.T_9K.Location = New System.Drawing.Point(351, 178)
        Me.T_9K.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_9K.Name = "T_9K"
        Me.T_9K.Size = New System.Drawing.Size(143, 26)
        Me.T_9K.TabIndex = 1
        Me.T_9K.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Red
        Me.Label2.Location = New System.Drawing.Point(356, 326)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(384, 20)
        Me.Label2.TabIndex = 2028
        Me.Label2.Text = "* To maintain default Value - Leave the field empty"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(352, 75)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(158, 20)
        Me.Label3.TabIndex = 2030
        Me.Label3.Text = "Gold Oz Weight (G)"
        '
        'T_Gold_OZ
        '
        Me.T_Gold_OZ.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Gold_OZ.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Gold_OZ.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Gold_OZ.ForeColor = System.Drawing.Color.Black
        Me.T_Gold_OZ.Location = New System.Drawing.Point(351, 101)
        Me.T_Gold_OZ.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Gold_OZ.Name = "T_Gold_OZ"
        Me.T_Gold_OZ.Size = New System.Drawing.Size(143, 26)
        Me.T_Gold_OZ.TabIndex = 2029
        Me.T_Gold_OZ.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(658, 75)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(199, 20)
        Me.Label4.TabIndex = 2032
        Me.Label4.Text = "Main Gold Balance Purity"
        '
        'T_995
        '
        Me.T_995.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_995.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_995.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_995.ForeColor = System.Drawing.Color.Black
        Me.T_995.Location = New System.Drawing.Point(696, 101)
        Me.T_995.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_995.Name = "T_995"
        Me.T_995.Size = New System.Drawing.Size(143, 26)
        Me.T_995.TabIndex = 2031
        Me.T_995.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Location = New System.Drawing.Point(12, 12)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(1211, 622)
        Me.TabControl1.TabIndex = 2033
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.Button3)
        Me.TabPage1.Controls.Add(Me.Label4)
        Me.TabPage1.Controls.Add(Me.Button2)
        Me.TabPage1.Controls.Add(Me.T_995)
        Me.TabPage1.Controls.Add(Me.T_18K)
        Me.TabPage1.Controls.Add(Me.Label3)
        Me.TabPage1.Controls.Add(Me.Label8)
        Me.TabPage1.Controls.Add(Me.T_Gold_OZ)
        Me.TabPage1.Controls.Add(Me.T_21K)
        Me.TabPage1.Controls.Add(Me.Label2)
        Me.TabPage1.Controls.Add(Me.Label9)
        Me.TabPage1.Controls.Add(Me.Label1)
        Me.TabPage1.Controls.Add(Me.T_14K)
        Me.TabPage1.Controls.Add(Me.T_9K)
        Me.TabPage1.Controls.Add(Me.Label10)
        Me.TabPage1.Controls.Add(Me.Label23)
        Me.TabPage1.Controls.Add(Me.T_24K)
        Me.TabPage1.Controls.Add(Me.T_22K)
        Me.TabPage1.Controls.Add(Me.Label20)
        Me.TabPage1.Location = New System.Drawing.Point(4, 25)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(1203, 593)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Stock Purity Defaults"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.Color.Gray
        Me.Button3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button3.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.Button3.FlatAppearance.BorderSize = 0
        Me.Button3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.ForeColor = System.Drawing.Color.White
        Me.Button3.Location = New System.Drawing.Point(719, 364)
        Me.Button3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(221, 75)
        Me.Button3.TabIndex = 8
        Me.Button3.Text = "CLOSE"
        Me.Button3.UseVisualStyleBackColor = False
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.Gray
        Me.Button2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button2.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.Button2.FlatAppearance.BorderSize = 0
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.ForeColor = System.Drawing.Color.White
        Me.Button2.Location = New System.Drawing.Point(238, 364)
        Me.Button2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(221, 75)
        Me.Button2.TabIndex = 7
        Me.Button2.Text = "UPDATE"
        Me.Button2.UseVisualStyleBackColor = False
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.B_Delete)
        Me.TabPage2.Controls.Add(Me.Button4)
        Me.TabPage2.Controls.Add(Me.B_Update)
        Me.TabPage2.Controls.Add(Me.Button1)
        Me.TabPage2.Controls.Add(Me.DG2)
        Me.TabPage2.Controls.Add(Me.L_Gold_995)
        Me.TabPage2.Controls.Add(Me.T_G995K)
        Me.TabPage2.Controls.Add(Me.Label25)
        Me.TabPage2.Controls.Add(Me.T_G22K)
        Me.TabPage2.Controls.Add(Me.Label13)
        Me.TabPage2.Controls.Add(Me.T_G24K)
        Me.TabPage2.Controls.Add(Me.Label11)
        Me.TabPage2.Controls.Add(Me.T_G14K)
        Me.TabPage2.Controls.Add(Me.Label5)
        Me.TabPage2.Controls.Add(Me.T_G21K)
        Me.TabPage2.Controls.Add(Me.Label6)
        Me.TabPage2.Controls.Add(Me.T_G18K)
        Me.TabPage2.Controls.Add(Me.DG_Temp)
        Me.TabPage2.Controls.Add(Me.CB_Warehouse)
        Me.TabPage2.Controls.Add(Me.L_Warehouse_Transfer)
        Me.TabPage2.Location = New System.Drawing.Point(4, 25)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(1203, 593)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Gold Purchase  - Stock Barcodes"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'B_Delete
        '
        Me.B_Delete.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Delete.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.B_Delete.FlatAppearance.BorderSize = 0
        Me.B_Delete.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Delete.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Delete.ForeColor = System.Drawing.Color.White
        Me.B_Delete.Location = New System.Drawing.Point(1010, 157)
        Me.B_Delete.BackColor = Color.Gray
        Me.B_Delete.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.B_Delete.Name = "B_Delete"
        Me.B_Delete.Size = New System.Drawing.Size(133, 62)
        Me.B_Delete.TabIndex = 2075
        Me.B_Delete.Text = "DELETE"
        Me.B_Delete.UseVisualStyleBackColor = True
        Me.B_Delete.Visible = False
        '
        'Button4
        '
        Me.Button4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button4.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.Button4.FlatAppearance.BorderSize = 0
        Me.Button4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button4.ForeColor = System.Drawing.Color.White
        Me.Button4.Location = New System.Drawing.Point(1010, 521)
        Me.Button4.BackColor = Color.Gray
        Me.Button4.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(133, 62)
        Me.Button4.TabIndex = 2076
        Me.Button4.Text = "CLOSE"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'B_Update
        '
        Me.B_Update.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Update.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.B_Update.FlatAppearance.BorderSize = 0
        Me.B_Update.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Update.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Update.ForeColor = System.Drawing.Color.White
        Me.B_Update.Location = New System.Drawing.Point(1010, 78)
        Me.B_Update.BackColor = Color.Gray
        Me.B_Update.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.B_Update.Name = "B_Update"
        Me.B_Update.Size = New System.Drawing.Size(133, 62)
        Me.B_Update.TabIndex = 2074
        Me.B_Update.Text = "UPDATE"
        Me.B_Update.UseVisualStyleBackColor = True
        Me.B_Update.Visible = False
        '
        'Button1
        '
        Me.Button1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.Button1.FlatAppearance.BorderSize = 0
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.White
        Me.Button1.Location = New System.Drawing.Point(1010, 8)
        Me.Button1.BackColor = Color.Gray
        Me.Button1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(133, 62)
        Me.Button1.TabIndex = 2073
        Me.Button1.Text = "ADD"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'DG2
        '
        Me.DG2.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.ColumnHeader
        Me.DG2.BackgroundColor = System.Drawing.Color.White
        Me.DG2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG2.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1})
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DG2.DefaultCellStyle = DataGridViewCellStyle1
        Me.DG2.Location = New System.Drawing.Point(20, 233)
        Me.DG2.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.DG2.Name = "DG2"
        Me.DG2.RowHeadersVisible = False
        Me.DG2.RowHeadersWidth = 57
        Me.DG2.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DG2.Size = New System.Drawing.Size(1123, 283)
        Me.DG2.TabIndex = 2072
        '
        'Column1
        '
        Me.Column1.HeaderText = "SELECT"
        Me.Column1.MinimumWidth = 7
        Me.Column1.Name = "Column1"
        Me.Column1.Text = "SELECT"
        Me.Column1.UseColumnTextForButtonValue = True
        Me.Column1.Width = 67
        '
        'L_Gold_995
        '
        Me.L_Gold_995.AutoSize = True
        Me.L_Gold_995.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Gold_995.ForeColor = System.Drawing.Color.Black
        Me.L_Gold_995.Location = New System.Drawing.Point(553, 149)
        Me.L_Gold_995.Name = "L_Gold_995"
        Me.L_Gold_995.Size = New System.Drawing.Size(90, 20)
        Me.L_Gold_995.TabIndex = 2071
        Me.L_Gold_995.Text = "GOLD 995"
        '
        'T_G995K
        '
        Me.T_G995K.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_G995K.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_G995K.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_G995K.ForeColor = System.Drawing.Color.Black
        Me.T_G995K.Location = New System.Drawing.Point(551, 172)
        Me.T_G995K.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_G995K.Name = "T_G995K"
        Me.T_G995K.Size = New System.Drawing.Size(203, 26)
        Me.T_G995K.TabIndex = 2070
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.Black
        Me.Label25.Location = New System.Drawing.Point(546, 78)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(118, 20)
        Me.Label25.TabIndex = 2069
        Me.Label25.Text = "GOLD 22K (g)"
        '
        'T_G22K
        '
        Me.T_G22K.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_G22K.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_G22K.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_G22K.ForeColor = System.Drawing.Color.Black
        Me.T_G22K.Location = New System.Drawing.Point(551, 102)
        Me.T_G22K.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_G22K.Name = "T_G22K"
        Me.T_G22K.Size = New System.Drawing.Size(203, 26)
        Me.T_G22K.TabIndex = 2068
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Location = New System.Drawing.Point(279, 149)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(118, 20)
        Me.Label13.TabIndex = 2067
        Me.Label13.Text = "GOLD 24K (g)"
        '
        'T_G24K
        '
        Me.T_G24K.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_G24K.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_G24K.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_G24K.ForeColor = System.Drawing.Color.Black
        Me.T_G24K.Location = New System.Drawing.Point(282, 172)
        Me.T_G24K.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_G24K.Name = "T_G24K"
        Me.T_G24K.Size = New System.Drawing.Size(203, 26)
        Me.T_G24K.TabIndex = 2066
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(279, 78)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(118, 20)
        Me.Label11.TabIndex = 2065
        Me.Label11.Text = "GOLD 14K (g)"
        '
        'T_G14K
        '
        Me.T_G14K.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_G14K.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_G14K.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_G14K.ForeColor = System.Drawing.Color.Black
        Me.T_G14K.Location = New System.Drawing.Point(282, 102)
        Me.T_G14K.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_G14K.Name = "T_G14K"
        Me.T_G14K.Size = New System.Drawing.Size(203, 26)
        Me.T_G14K.TabIndex = 2064
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(16, 149)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(118, 20)
        Me.Label5.TabIndex = 2063
        Me.Label5.Text = "GOLD 21K (g)"
        '
        'T_G21K
        '
        Me.T_G21K.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_G21K.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_G21K.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_G21K.ForeColor = System.Drawing.Color.Black
        Me.T_G21K.Location = New System.Drawing.Point(21, 172)
        Me.T_G21K.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_G21K.Name = "T_G21K"
        Me.T_G21K.Size = New System.Drawing.Size(203, 26)
        Me.T_G21K.TabIndex = 2062
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(16, 78)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(118, 20)
        Me.Label6.TabIndex = 2061
        Me.Label6.Text = "GOLD 18K (g)"
        '
        'T_G18K
        '
        Me.T_G18K.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_G18K.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_G18K.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_G18K.ForeColor = System.Drawing.Color.Black
        Me.T_G18K.Location = New System.Drawing.Point(21, 102)
        Me.T_G18K.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_G18K.Name = "T_G18K"
        Me.T_G18K.Size = New System.Drawing.Size(203, 26)
        Me.T_G18K.TabIndex = 2060
        '
        'DG_Temp
        '
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DG_Temp.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.DG_Temp.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DG_Temp.DefaultCellStyle = DataGridViewCellStyle3
        Me.DG_Temp.Location = New System.Drawing.Point(1091, 12)
        Me.DG_Temp.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.DG_Temp.Name = "DG_Temp"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DG_Temp.RowHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.DG_Temp.RowHeadersWidth = 57
        Me.DG_Temp.Size = New System.Drawing.Size(37, 30)
        Me.DG_Temp.TabIndex = 2059
        Me.DG_Temp.Visible = False
        '
        'CB_Warehouse
        '
        Me.CB_Warehouse.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Warehouse.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!)
        Me.CB_Warehouse.ForeColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.CB_Warehouse.FormattingEnabled = True
        Me.CB_Warehouse.Location = New System.Drawing.Point(21, 32)
        Me.CB_Warehouse.Margin = New System.Windows.Forms.Padding(6, 5, 6, 5)
        Me.CB_Warehouse.Name = "CB_Warehouse"
        Me.CB_Warehouse.Size = New System.Drawing.Size(276, 28)
        Me.CB_Warehouse.TabIndex = 2057
        '
        'L_Warehouse_Transfer
        '
        Me.L_Warehouse_Transfer.AutoSize = True
        Me.L_Warehouse_Transfer.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Warehouse_Transfer.ForeColor = System.Drawing.Color.Black
        Me.L_Warehouse_Transfer.Location = New System.Drawing.Point(27, 12)
        Me.L_Warehouse_Transfer.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.L_Warehouse_Transfer.Name = "L_Warehouse_Transfer"
        Me.L_Warehouse_Transfer.Size = New System.Drawing.Size(206, 20)
        Me.L_Warehouse_Transfer.TabIndex = 2058
        Me.L_Warehouse_Transfer.Text = "WAREHOUSE / BRANCH"
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.Button5)
        Me.TabPage3.Controls.Add(Me.B_Add)
        Me.TabPage3.Controls.Add(Me.DG_Exclude)
        Me.TabPage3.Controls.Add(Me.Label12)
        Me.TabPage3.Controls.Add(Me.T_Barcode_Exclude)
        Me.TabPage3.Controls.Add(Me.Label7)
        Me.TabPage3.Location = New System.Drawing.Point(4, 25)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(1203, 593)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "QTY Validation Barcode Exclude List"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'Button5
        '
        Me.Button5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button5.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.Button5.FlatAppearance.BorderSize = 0
        Me.Button5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button5.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button5.ForeColor = System.Drawing.Color.White
        Me.Button5.Location = New System.Drawing.Point(1016, 521)
        Me.Button5.BackColor = Color.Gray
        Me.Button5.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(133, 62)
        Me.Button5.TabIndex = 2081
        Me.Button5.Text = "CLOSE"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'B_Add
        '
        Me.B_Add.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Add.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.B_Add.FlatAppearance.BorderSize = 0
        Me.B_Add.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Add.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Add.ForeColor = System.Drawing.Color.White
        Me.B_Add.Location = New System.Drawing.Point(292, 114)
        Me.B_Add.BackColor = Color.Gray
        Me.B_Add.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.B_Add.Name = "B_Add"
        Me.B_Add.Size = New System.Drawing.Size(133, 62)
        Me.B_Add.TabIndex = 2080
        Me.B_Add.Text = "ADD"
        Me.B_Add.UseVisualStyleBackColor = True
        '
        'DG_Exclude
        '
        Me.DG_Exclude.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.ColumnHeader
        Me.DG_Exclude.BackgroundColor = System.Drawing.Color.White
        Me.DG_Exclude.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG_Exclude.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewButtonColumn1})
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DG_Exclude.DefaultCellStyle = DataGridViewCellStyle5
        Me.DG_Exclude.Location = New System.Drawing.Point(26, 233)
        Me.DG_Exclude.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.DG_Exclude.Name = "DG_Exclude"
        Me.DG_Exclude.RowHeadersVisible = False
        Me.DG_Exclude.RowHeadersWidth = 57
        Me.DG_Exclude.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DG_Exclude.Size = New System.Drawing.Size(1123, 283)
        Me.DG_Exclude.TabIndex = 2079
        '
        'DataGridViewButtonColumn1
        '
        Me.DataGridViewButtonColumn1.HeaderText = "DELETE"
        Me.DataGridViewButtonColumn1.MinimumWidth = 7
        Me.DataGridViewButtonColumn1.Name = "DataGridViewButtonColumn1"
        Me.DataGridViewButtonColumn1.Text = "DELETE"
        Me.DataGridViewButtonColumn1.UseColumnTextForButtonValue = True
        Me.DataGridViewButtonColumn1.Width = 68
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(24, 114)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(93, 20)
        Me.Label12.TabIndex = 2078
        Me.Label12.Text = "BARCODE"
        '
        'T_Barcode_Exclude
        '
        Me.T_Barcode_Exclude.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Barcode_Exclude.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Barcode_Exclude.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Barcode_Exclude.ForeColor = System.Drawing.Color.Black
        Me.T_Barcode_Exclude.Location = New System.Drawing.Point(26, 138)
        Me.T_Barcode_Exclude.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Barcode_Exclude.Name = "T_Barcode_Exclude"
        Me.T_Barcode_Exclude.Size = New System.Drawing.Size(203, 26)
        Me.T_Barcode_Exclude.TabIndex = 2077
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(22, 21)
        Me.Label7.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(540, 20)
        Me.Label7.TabIndex = 2059
        Me.Label7.Text = "All Barcodes Add to the List will not be validated for Qty at Sales Order"
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.Label24)
        Me.TabPage4.Controls.Add(Me.T_GD_SILVER)
        Me.TabPage4.Controls.Add(Me.Label22)
        Me.TabPage4.Controls.Add(Me.T_GD_GEMS)
        Me.TabPage4.Controls.Add(Me.B_GD_DELETE)
        Me.TabPage4.Controls.Add(Me.B_CLOSE)
        Me.TabPage4.Controls.Add(Me.B_GD_UPDATE)
        Me.TabPage4.Controls.Add(Me.B_GD_ADD)
        Me.TabPage4.Controls.Add(Me.DG3)
        Me.TabPage4.Controls.Add(Me.Label14)
        Me.TabPage4.Controls.Add(Me.T_GD_995)
        Me.TabPage4.Controls.Add(Me.Label15)
        Me.TabPage4.Controls.Add(Me.T_GD_22)
        Me.TabPage4.Controls.Add(Me.Label16)
        Me.TabPage4.Controls.Add(Me.T_GD_24)
        Me.TabPage4.Controls.Add(Me.Label17)
        Me.TabPage4.Controls.Add(Me.T_GD_14)
        Me.TabPage4.Controls.Add(Me.Label18)
        Me.TabPage4.Controls.Add(Me.T_GD_21)
        Me.TabPage4.Controls.Add(Me.Label19)
        Me.TabPage4.Controls.Add(Me.T_GD_18)
        Me.TabPage4.Controls.Add(Me.DataGridView2)
        Me.TabPage4.Controls.Add(Me.CB_GD_Warehouse)
        Me.TabPage4.Controls.Add(Me.Label21)
        Me.TabPage4.Location = New System.Drawing.Point(4, 25)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(1203, 593)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Gold Dismantling Mapping"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.Black
        Me.Label24.Location = New System.Drawing.Point(807, 149)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(68, 20)
        Me.Label24.TabIndex = 2100
        Me.Label24.Text = "SILVER"
        '
        'T_GD_SILVER
        '
        Me.T_GD_SILVER.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_GD_SILVER.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_GD_SILVER.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_GD_SILVER.ForeColor = System.Drawing.Color.Black
        Me.T_GD_SILVER.Location = New System.Drawing.Point(812, 173)
        Me.T_GD_SILVER.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_GD_SILVER.Name = "T_GD_SILVER"
        Me.T_GD_SILVER.Size = New System.Drawing.Size(203, 26)
        Me.T_GD_SILVER.TabIndex = 2099
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.Black
        Me.Label22.Location = New System.Drawing.Point(807, 79)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(58, 20)
        Me.Label22.TabIndex = 2098
        Me.Label22.Text = "GEMS"
        '
        'T_GD_GEMS
        '
        Me.T_GD_GEMS.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_GD_GEMS.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_GD_GEMS.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_GD_GEMS.ForeColor = System.Drawing.Color.Black
        Me.T_GD_GEMS.Location = New System.Drawing.Point(812, 103)
        Me.T_GD_GEMS.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_GD_GEMS.Name = "T_GD_GEMS"
        Me.T_GD_GEMS.Size = New System.Drawing.Size(203, 26)
        Me.T_GD_GEMS.TabIndex = 2097
        '
        'B_GD_DELETE
        '
        Me.B_GD_DELETE.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_GD_DELETE.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.B_GD_DELETE.FlatAppearance.BorderSize = 0
        Me.B_GD_DELETE.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_GD_DELETE.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_GD_DELETE.ForeColor = System.Drawing.Color.White
        Me.B_GD_DELETE.Location = New System.Drawing.Point(1032, 158)
        Me.B_GD_DELETE.BackColor = Color.Gray
        Me.B_GD_DELETE.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.B_GD_DELETE.Name = "B_GD_DELETE"
        Me.B_GD_DELETE.Size = New System.Drawing.Size(133, 62)
        Me.B_GD_DELETE.TabIndex = 2095
        Me.B_GD_DELETE.Text = "DELETE"
        Me.B_GD_DELETE.UseVisualStyleBackColor = True
        Me.B_GD_DELETE.Visible = False
        '
        'B_CLOSE
        '
        Me.B_CLOSE.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_CLOSE.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.B_CLOSE.FlatAppearance.BorderSize = 0
        Me.B_CLOSE.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_CLOSE.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_CLOSE.ForeColor = System.Drawing.Color.White
        Me.B_CLOSE.Location = New System.Drawing.Point(1032, 522)
        Me.B_CLOSE.BackColor = Color.Gray
        Me.B_CLOSE.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.B_CLOSE.Name = "B_CLOSE"
        Me.B_CLOSE.Size = New System.Drawing.Size(133, 62)
        Me.B_CLOSE.TabIndex = 2096
        Me.B_CLOSE.Text = "CLOSE"
        Me.B_CLOSE.UseVisualStyleBackColor = True
        '
        'B_GD_UPDATE
        '
        Me.B_GD_UPDATE.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_GD_UPDATE.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.B_GD_UPDATE.FlatAppearance.BorderSize = 0
        Me.B_GD_UPDATE.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_GD_UPDATE.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_GD_UPDATE.ForeColor = System.Drawing.Color.White
        Me.B_GD_UPDATE.Location = New System.Drawing.Point(1032, 79)
        Me.B_GD_UPDATE.BackColor = Color.Gray
        Me.B_GD_UPDATE.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.B_GD_UPDATE.Name = "B_GD_UPDATE"
        Me.B_GD_UPDATE.Size = New System.Drawing.Size(133, 62)
        Me.B_GD_UPDATE.TabIndex = 2094
        Me.B_GD_UPDATE.Text = "UPDATE"
        Me.B_GD_UPDATE.UseVisualStyleBackColor = True
        Me.B_GD_UPDATE.Visible = False
        '
        'B_GD_ADD
        '
        Me.B_GD_ADD.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_GD_ADD.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.B_GD_ADD.FlatAppearance.BorderSize = 0
        Me.B_GD_ADD.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_GD_ADD.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_GD_ADD.ForeColor = System.Drawing.Color.White
        Me.B_GD_ADD.Location = New System.Drawing.Point(1032, 9)
        Me.B_GD_ADD.BackColor = Color.Gray
        Me.B_GD_ADD.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.B_GD_ADD.Name = "B_GD_ADD"
        Me.B_GD_ADD.Size = New System.Drawing.Size(133, 62)
        Me.B_GD_ADD.TabIndex = 2093
        Me.B_GD_ADD.Text = "ADD"
        Me.B_GD_ADD.UseVisualStyleBackColor = True
        '
        'DG3
        '
        Me.DG3.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.ColumnHeader
        Me.DG3.BackgroundColor = System.Drawing.Color.White
        Me.DG3.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG3.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewButtonColumn2})
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DG3.DefaultCellStyle = DataGridViewCellStyle6
        Me.DG3.Location = New System.Drawing.Point(42, 234)
        Me.DG3.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.DG3.Name = "DG3"
        Me.DG3.RowHeadersVisible = False
        Me.DG3.RowHeadersWidth = 57
        Me.DG3.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DG3.Size = New System.Drawing.Size(1123, 283)
        Me.DG3.TabIndex = 2092
        '
        'DataGridViewButtonColumn2
        '
        Me.DataGridViewButtonColumn2.HeaderText = "SELECT"
        Me.DataGridViewButtonColumn2.MinimumWidth = 7
        Me.DataGridViewButtonColumn2.Name = "DataGridViewButtonColumn2"
        Me.DataGridViewButtonColumn2.Text = "SELECT"
        Me.DataGridViewButtonColumn2.UseColumnTextForButtonValue = True
        Me.DataGridViewButtonColumn2.Width = 67
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.Location = New System.Drawing.Point(575, 150)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(90, 20)
        Me.Label14.TabIndex = 2091
        Me.Label14.Text = "GOLD 995"
        '
        'T_GD_995
        '
        Me.T_GD_995.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_GD_995.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_GD_995.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_GD_995.ForeColor = System.Drawing.Color.Black
        Me.T_GD_995.Location = New System.Drawing.Point(573, 173)
        Me.T_GD_995.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_GD_995.Name = "T_GD_995"
        Me.T_GD_995.Size = New System.Drawing.Size(203, 26)
        Me.T_GD_995.TabIndex = 2090
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Location = New System.Drawing.Point(568, 79)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(118, 20)
        Me.Label15.TabIndex = 2089
        Me.Label15.Text = "GOLD 22K (g)"
        '
        'T_GD_22
        '
        Me.T_GD_22.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_GD_22.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_GD_22.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_GD_22.ForeColor = System.Drawing.Color.Black
        Me.T_GD_22.Location = New System.Drawing.Point(573, 103)
        Me.T_GD_22.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_GD_22.Name = "T_GD_22"
        Me.T_GD_22.Size = New System.Drawing.Size(203, 26)
        Me.T_GD_22.TabIndex = 2088
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Black
        Me.Label16.Location = New System.Drawing.Point(301, 150)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(118, 20)
        Me.Label16.TabIndex = 2087
        Me.Label16.Text = "GOLD 24K (g)"
        '
        'T_GD_24
        '
        Me.T_GD_24.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_GD_24.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_GD_24.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_GD_24.ForeColor = System.Drawing.Color.Black
        Me.T_GD_24.Location = New System.Drawing.Point(304, 173)
        Me.T_GD_24.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_GD_24.Name = "T_GD_24"
        Me.T_GD_24.Size = New System.Drawing.Size(203, 26)
        Me.T_GD_24.TabIndex = 2086
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Black
        Me.Label17.Location = New System.Drawing.Point(301, 79)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(118, 20)
        Me.Label17.TabIndex = 2085
        Me.Label17.Text = "GOLD 14K (g)"
        '
        'T_GD_14
        '
        Me.T_GD_14.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_GD_14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_GD_14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_GD_14.ForeColor = System.Drawing.Color.Black
        Me.T_GD_14.Location = New System.Drawing.Point(304, 103)
        Me.T_GD_14.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_GD_14.Name = "T_GD_14"
        Me.T_GD_14.Size = New System.Drawing.Size(203, 26)
        Me.T_GD_14.TabIndex = 2084
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.Black
        Me.Label18.Location = New System.Drawing.Point(38, 150)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(118, 20)
        Me.Label18.TabIndex = 2083
        Me.Label18.Text = "GOLD 21K (g)"
        '
        'T_GD_21
        '
        Me.T_GD_21.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_GD_21.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_GD_21.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_GD_21.ForeColor = System.Drawing.Color.Black
        Me.T_GD_21.Location = New System.Drawing.Point(43, 173)
        Me.T_GD_21.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_GD_21.Name = "T_GD_21"
        Me.T_GD_21.Size = New System.Drawing.Size(203, 26)
        Me.T_GD_21.TabIndex = 2082
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.Black
        Me.Label19.Location = New System.Drawing.Point(38, 79)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(118, 20)
        Me.Label19.TabIndex = 2081
        Me.Label19.Text = "GOLD 18K (g)"
        '
        'T_GD_18
        '
        Me.T_GD_18.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_GD_18.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_GD_18.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_GD_18.ForeColor = System.Drawing.Color.Black
        Me.T_GD_18.Location = New System.Drawing.Point(43, 103)
        Me.T_GD_18.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_GD_18.Name = "T_GD_18"
        Me.T_GD_18.Size = New System.Drawing.Size(203, 26)
        Me.T_GD_18.TabIndex = 2080
        '
        'DataGridView2
        '
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView2.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle7
        Me.DataGridView2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle8.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView2.DefaultCellStyle = DataGridViewCellStyle8
        Me.DataGridView2.Location = New System.Drawing.Point(1113, 13)
        Me.DataGridView2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.DataGridView2.Name = "DataGridView2"
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle9.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView2.RowHeadersDefaultCellStyle = DataGridViewCellStyle9
        Me.DataGridView2.RowHeadersWidth = 57
        Me.DataGridView2.Size = New System.Drawing.Size(37, 30)
        Me.DataGridView2.TabIndex = 2079
        Me.DataGridView2.Visible = False
        '
        'CB_GD_Warehouse
        '
        Me.CB_GD_Warehouse.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_GD_Warehouse.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!)
        Me.CB_GD_Warehouse.ForeColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.CB_GD_Warehouse.FormattingEnabled = True
        Me.CB_GD_Warehouse.Location = New System.Drawing.Point(43, 33)
        Me.CB_GD_Warehouse.Margin = New System.Windows.Forms.Padding(6, 5, 6, 5)
        Me.CB_GD_Warehouse.Name = "CB_GD_Warehouse"
        Me.CB_GD_Warehouse.Size = New System.Drawing.Size(276, 28)
        Me.CB_GD_Warehouse.TabIndex = 2077
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.Black
        Me.Label21.Location = New System.Drawing.Point(49, 13)
        Me.Label21.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(206, 20)
        Me.Label21.TabIndex = 2078
        Me.Label21.Text = "WAREHOUSE / BRANCH"
        '
        'Frm_Setup_Stock_Type_Defaults
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1261, 663)
        Me.Controls.Add(Me.TabControl1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Frm_Setup_Stock_Type_Defaults"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Stock Type Defaults"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        CType(Me.DG2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DG_Temp, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        CType(Me.DG_Exclude, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        CType(Me.DG3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Label23 As Label
    Friend WithEvents T_22K As TextBox
    Friend WithEvents Label20 As Label
    Friend WithEvents T_24K As TextBox
    Friend WithEvents Label10 As Label
    Friend WithEvents T_14K As TextBox
    Friend WithEvents Label9 As Label
    Friend WithEvents T_21K As TextBox
    Friend WithEvents Label8 As Label
    Friend WithEvents T_18K As TextBox
    Friend WithEvents Button3 As Button
    Friend WithEvents Button2 As Button
    Friend WithEvents Label1 As Label
    Friend WithEvents T_9K As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents T_Gold_OZ As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents T_995 As TextBox
    Friend WithEvents TabControl1 As TabControl
    Friend WithEvents TabPage1 As TabPage
    Friend WithEvents TabPage2 As TabPage
    Friend WithEvents CB_Warehouse As ComboBox
    Friend WithEvents L_Warehouse_Transfer As Label
    Friend WithEvents DG_Temp As DataGridView
    Friend WithEvents L_Gold_995 As Label
    Friend WithEvents T_G995K As TextBox
    Friend WithEvents Label25 As Label
    Friend WithEvents T_G22K As TextBox
    Friend WithEvents Label13 As Label
    Friend WithEvents T_G24K As TextBox
    Friend WithEvents Label11 As Label
    Friend WithEvents T_G14K As TextBox
    Friend WithEvents Label5 As Label
    Friend WithEvents T_G21K As TextBox
    Friend WithEvents Label6 As Label
    Friend WithEvents T_G18K As TextBox
    Friend WithEvents DG2 As DataGridView
    Friend WithEvents B_Delete As Button
    Friend WithEvents Button4 As Button
    Friend WithEvents B_Update As Button
    Friend WithEvents Button1 As Button
    Friend WithEvents Column1 As DataGridViewButtonColumn
    Friend WithEvents TabPage3 As TabPage
    Friend WithEvents Button5 As Button
    Friend WithEvents B_Add As Button
    Friend WithEvents DG_Exclude As DataGridView
    Friend WithEvents Label12 As Label
    Friend WithEvents T_Barcode_Exclude As TextBox
    Friend WithEvents Label7 As Label
    Friend WithEvents DataGridViewButtonColumn1 As DataGridViewButtonColumn
    Friend WithEvents TabPage4 As TabPage
    Friend WithEvents B_GD_DELETE As Button
    Friend WithEvents B_CLOSE As Button
    Friend WithEvents B_GD_UPDATE As Button
    Friend WithEvents B_GD_ADD As Button
    Friend WithEvents DG3 As DataGridView
    Friend WithEvents DataGridViewButtonColumn2 As DataGridViewButtonColumn
    Friend WithEvents Label14 As Label
    Friend WithEvents T_GD_995 As TextBox
    Friend WithEvents Label15 As Label
    Friend WithEvents T_GD_22 As TextBox
    Friend WithEvents Label16 As Label
    Friend WithEvents T_GD_24 As TextBox
    Friend WithEvents Label17 As Label
    Friend WithEvents T_GD_14 As TextBox
    Friend WithEvents Label18 As Label
    Friend WithEvents T_GD_21 As TextBox
    Friend WithEvents Label19 As Label
    Friend WithEvents T_GD_18 As TextBox
    Friend WithEvents DataGridView2 As DataGridView
    Friend WithEvents CB_GD_Warehouse As ComboBox
    Friend WithEvents Label21 As Label
    Friend WithEvents Label24 As Label
    Friend WithEvents T_GD_SILVER As TextBox
    Friend WithEvents Label22 As Label
    Friend WithEvents T_GD_GEMS As TextBox
End Class
