<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Operations_Transfer_Inventory_Gold_Bulk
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Operations_Transfer_Inventory_Gold_Bulk))
        Me.Label7 = New System.Windows.Forms.Label()
        Me.T_Weight_From = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.T_Qty_From = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.T_Description_From = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.T_Barcode_From = New System.Windows.Forms.TextBox()
        Me.B_Transfer = New System.Windows.Forms.Button()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.T_Weight_Transfer = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.T_Qty_Transfer = New System.Windows.Forms.TextBox()
        Me.G_General_Features = New SyriLix.iTalk.iTalk_GroupBox()
        Me.L_Warehouse = New System.Windows.Forms.Label()
        Me.CB_Warehouse_From = New System.Windows.Forms.ComboBox()
        Me.ITalk_GroupBox1 = New SyriLix.iTalk.iTalk_GroupBox()
        Me.L_Warehouse_To = New System.Windows.Forms.Label()
        Me.T_Weight_To = New System.Windows.Forms.TextBox()
        Me.CB_Warehouse_To = New System.Windows.Forms.ComboBox()
        Me.T_Barcode_To = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.T_Description_To = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.T_Qty_To = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.ITalk_GroupBox2 = New SyriLix.iTalk.iTalk_GroupBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.T_Transfer_Remarks = New System.Windows.Forms.TextBox()
        Me.DG_DROP = New System.Windows.Forms.DataGridView()
        Me.G_General_Features.SuspendLayout()
        Me.ITalk_GroupBox1.SuspendLayout()
        Me.ITalk_GroupBox2.SuspendLayout()
        CType(Me.DG_DROP, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(205, 156)
        Me.Label7.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(161, 20)
        Me.Label7.TabIndex = 18810
        Me.Label7.Text = "WEIGHT SOURCE"
        '
        'T_Weight_From
        '
        Me.T_Weight_From.BackColor = System.Drawing.Color.White
        Me.T_Weight_From.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Weight_From.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Weight_From.ForeColor = System.Drawing.Color.Black
        Me.T_Weight_From.Location = New System.Drawing.Point(205, 180)
        Me.T_Weight_From.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Weight_From.Name = "T_Weight_From"
        Me.T_Weight_From.ReadOnly = True
        Me.T_Weight_From.Size = New System.Drawing.Size(161, 26)
        Me.T_Weight_From.TabIndex = 18809
        Me.T_Weight_From.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(23, 156)
        Me.Label4.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(124, 20)
        Me.Label4.TabIndex = 18808
        Me.Label4.Text = "QTY SOURCE"
        '
        'T_Qty_From
        '
        Me.T_Qty_From.BackColor = System.Drawing.Color.White
        Me.T_Qty_From.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Qty_From.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Qty_From.ForeColor = System.Drawing.Color.Black
        Me.T_Qty_From.Location = New System.Drawing.Point(23, 180)
        Me.T_Qty_From.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Qty_From.Name = "T_Qty_From"
        Me.T_Qty_From.ReadOnly = True
        Me.T_Qty_From.Size = New System.Drawing.Size(161, 26)
        Me.T_Qty_From.TabIndex = 18807
        Me.T_Qty_From.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(23, 93)
        Me.Label3.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(130, 20)
        Me.Label3.TabIndex = 18806
        Me.Label3.Text = "DESCRIPTION"
        '
        'T_Description_From
        '
        Me.T_Description_From.BackColor = System.Drawing.Color.White
        Me.T_Description_From.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Description_From.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Description_From.ForeColor = System.Drawing.Color.Black
        Me.T_Description_From.Location = New System.Drawing.Point(23, 117)
        Me.T_Description_From.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Description_From.Name = "T_Description_From"
        Me.T_Description_From.Size = New System.Drawing.Size(343, 26)
        Me.T_Description_From.TabIndex = 18805
        Me.T_Description_From.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(23, 33)
        Me.Label2.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(97, 20)
        Me.Label2.TabIndex = 18804
        Me.Label2.Text = "BARCODE"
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
        'B_Transfer
        '
        Me.B_Transfer.BackColor = System.Drawing.Color.Gray
        Me.B_Transfer.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Transfer.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.B_Transfer.FlatAppearance.BorderSize = 0
        Me.B_Transfer.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Transfer.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Transfer.ForeColor = System.Drawing.Color.White
        Me.B_Transfer.Location = New System.Drawing.Point(35, 314)
        Me.B_Transfer.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.B_Transfer.Name = "B_Transfer"
        Me.B_Transfer.Size = New System.Drawing.Size(328, 58)
        Me.B_Transfer.TabIndex = 18819
        Me.B_Transfer.Text = "SUBMIT TRANSFER"
        Me.B_Transfer.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(22, 41)
        Me.Label9.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(181, 20)
        Me.Label9.TabIndex = 18823
        Me.Label9.Text = "TRANSFER WEIGHT"
        '
        'T_Weight_Transfer
        '
        Me.T_Weight_Transfer.BackColor = System.Drawing.Color.White
        Me.T_Weight_Transfer.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Weight_Transfer.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Weight_Transfer.ForeColor = System.Drawing.Color.Black
        Me.T_Weight_Transfer.Location = New System.Drawing.Point(22, 65)
        Me.T_Weight_Transfer.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Weight_Transfer.Name = "T_Weight_Transfer"
        Me.T_Weight_Transfer.Size = New System.Drawing.Size(161, 26)
        Me.T_Weight_Transfer.TabIndex = 18822
        Me.T_Weight_Transfer.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(219, 41)
        Me.Label10.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(144, 20)
        Me.Label10.TabIndex = 18821
        Me.Label10.Text = "TRANSFER QTY"
        '
        'T_Qty_Transfer
        '
        Me.T_Qty_Transfer.BackColor = System.Drawing.Color.White
        Me.T_Qty_Transfer.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Qty_Transfer.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Qty_Transfer.ForeColor = System.Drawing.Color.Black
        Me.T_Qty_Transfer.Location = New System.Drawing.Point(219, 65)
        Me.T_Qty_Transfer.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Qty_Transfer.Name = "T_Qty_Transfer"
        Me.T_Qty_Transfer.Size = New System.Drawing.Size(135, 26)
        Me.T_Qty_Transfer.TabIndex = 18820
        Me.T_Qty_Transfer.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'G_General_Features
        '
        Me.G_General_Features.BackColor = System.Drawing.Color.Transparent
        Me.G_General_Features.Controls.Add(Me.L_Warehouse)
        Me.G_General_Features.Controls.Add(Me.CB_Warehouse_From)
        Me.G_General_Features.Controls.Add(Me.T_Weight_From)
        Me.G_General_Features.Controls.Add(Me.T_Barcode_From)
        Me.G_General_Features.Controls.Add(Me.Label2)
        Me.G_General_Features.Controls.Add(Me.T_Description_From)
        Me.G_General_Features.Controls.Add(Me.Label3)
        Me.G_General_Features.Controls.Add(Me.T_Qty_From)
        Me.G_General_Features.Controls.Add(Me.Label4)
        Me.G_General_Features.Controls.Add(Me.Label7)
        Me.G_General_Features.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.G_General_Features.Location = New System.Drawing.Point(26, 13)
        Me.G_General_Features.Margin = New System.Windows.Forms.Padding(4)
        Me.G_General_Features.MinimumSize = New System.Drawing.Size(158, 62)
        Me.G_General_Features.Name = "G_General_Features"
        Me.G_General_Features.Padding = New System.Windows.Forms.Padding(6, 34, 6, 6)
        Me.G_General_Features.Size = New System.Drawing.Size(617, 227)
        Me.G_General_Features.TabIndex = 18824
        Me.G_General_Features.Text = "Transfer From"
        '
        'L_Warehouse
        '
        Me.L_Warehouse.AutoSize = True
        Me.L_Warehouse.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Warehouse.ForeColor = System.Drawing.Color.Black
        Me.L_Warehouse.Location = New System.Drawing.Point(391, 30)
        Me.L_Warehouse.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.L_Warehouse.Name = "L_Warehouse"
        Me.L_Warehouse.Size = New System.Drawing.Size(124, 20)
        Me.L_Warehouse.TabIndex = 18811
        Me.L_Warehouse.Text = "WAREHOUSE"
        '
        'CB_Warehouse_From
        '
        Me.CB_Warehouse_From.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CB_Warehouse_From.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Warehouse_From.ForeColor = System.Drawing.Color.Black
        Me.CB_Warehouse_From.FormattingEnabled = True
        Me.CB_Warehouse_From.Location = New System.Drawing.Point(385, 54)
        Me.CB_Warehouse_From.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_Warehouse_From.Name = "CB_Warehouse_From"
        Me.CB_Warehouse_From.Size = New System.Drawing.Size(221, 28)
        Me.CB_Warehouse_From.TabIndex = 18812
        '
        'ITalk_GroupBox1
        '
        Me.ITalk_GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.ITalk_GroupBox1.Controls.Add(Me.L_Warehouse_To)
        Me.ITalk_GroupBox1.Controls.Add(Me.T_Weight_To)
        Me.ITalk_GroupBox1.Controls.Add(Me.CB_Warehouse_To)
        Me.ITalk_GroupBox1.Controls.Add(Me.T_Barcode_To)
        Me.ITalk_GroupBox1.Controls.Add(Me.Label1)
        Me.ITalk_GroupBox1.Controls.Add(Me.T_Description_To)
        Me.ITalk_GroupBox1.Controls.Add(Me.Label5)
        Me.ITalk_GroupBox1.Controls.Add(Me.T_Qty_To)
        Me.ITalk_GroupBox1.Controls.Add(Me.Label6)
        Me.ITalk_GroupBox1.Controls.Add(Me.Label8)
        Me.ITalk_GroupBox1.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ITalk_GroupBox1.Location = New System.Drawing.Point(26, 271)
        Me.ITalk_GroupBox1.Margin = New System.Windows.Forms.Padding(4)
        Me.ITalk_GroupBox1.MinimumSize = New System.Drawing.Size(158, 62)
        Me.ITalk_GroupBox1.Name = "ITalk_GroupBox1"
        Me.ITalk_GroupBox1.Padding = New System.Windows.Forms.Padding(6, 34, 6, 6)
        Me.ITalk_GroupBox1.Size = New System.Drawing.Size(617, 241)
        Me.ITalk_GroupBox1.TabIndex = 18825
        Me.ITalk_GroupBox1.Text = "Transfer To"
        '
        'L_Warehouse_To
        '
        Me.L_Warehouse_To.AutoSize = True
        Me.L_Warehouse_To.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Warehouse_To.ForeColor = System.Drawing.Color.Black
        Me.L_Warehouse_To.Location = New System.Drawing.Point(391, 38)
        Me.L_Warehouse_To.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.L_Warehouse_To.Name = "L_Warehouse_To"
        Me.L_Warehouse_To.Size = New System.Drawing.Size(124, 20)
        Me.L_Warehouse_To.TabIndex = 18813
        Me.L_Warehouse_To.Text = "WAREHOUSE"
        '
        'T_Weight_To
        '
        Me.T_Weight_To.BackColor = System.Drawing.Color.White
        Me.T_Weight_To.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Weight_To.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Weight_To.ForeColor = System.Drawing.Color.Black
        Me.T_Weight_To.Location = New System.Drawing.Point(205, 189)
        Me.T_Weight_To.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Weight_To.Name = "T_Weight_To"
        Me.T_Weight_To.ReadOnly = True
        Me.T_Weight_To.Size = New System.Drawing.Size(161, 26)
        Me.T_Weight_To.TabIndex = 18809
        Me.T_Weight_To.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'CB_Warehouse_To
        '
        Me.CB_Warehouse_To.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.CB_Warehouse_To.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Warehouse_To.ForeColor = System.Drawing.Color.Black
        Me.CB_Warehouse_To.FormattingEnabled = True
        Me.CB_Warehouse_To.Location = New System.Drawing.Point(385, 62)
        Me.CB_Warehouse_To.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_Warehouse_To.Name = "CB_Warehouse_To"
        Me.CB_Warehouse_To.Size = New System.Drawing.Size(221, 28)
        Me.CB_Warehouse_To.TabIndex = 18814
        '
        'T_Barcode_To
        '
        Me.T_Barcode_To.BackColor = System.Drawing.Color.White
        Me.T_Barcode_To.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Barcode_To.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Barcode_To.ForeColor = System.Drawing.Color.Black
        Me.T_Barcode_To.Location = New System.Drawing.Point(23, 64)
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
        Me.Label1.Location = New System.Drawing.Point(23, 42)
        Me.Label1.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(97, 20)
        Me.Label1.TabIndex = 18804
        Me.Label1.Text = "BARCODE"
        '
        'T_Description_To
        '
        Me.T_Description_To.BackColor = System.Drawing.Color.White
        Me.T_Description_To.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Description_To.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Description_To.ForeColor = System.Drawing.Color.Black
        Me.T_Description_To.Location = New System.Drawing.Point(23, 126)
        Me.T_Description_To.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Description_To.Name = "T_Description_To"
        Me.T_Description_To.Size = New System.Drawing.Size(343, 26)
        Me.T_Description_To.TabIndex = 18805
        Me.T_Description_To.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(23, 102)
        Me.Label5.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(130, 20)
        Me.Label5.TabIndex = 18806
        Me.Label5.Text = "DESCRIPTION"
        '
        'T_Qty_To
        '
        Me.T_Qty_To.BackColor = System.Drawing.Color.White
        Me.T_Qty_To.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Qty_To.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Qty_To.ForeColor = System.Drawing.Color.Black
        Me.T_Qty_To.Location = New System.Drawing.Point(23, 189)
        Me.T_Qty_To.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Qty_To.Name = "T_Qty_To"
        Me.T_Qty_To.ReadOnly = True
        Me.T_Qty_To.Size = New System.Drawing.Size(161, 26)
        Me.T_Qty_To.TabIndex = 18807
        Me.T_Qty_To.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(23, 165)
        Me.Label6.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(124, 20)
        Me.Label6.TabIndex = 18808
        Me.Label6.Text = "QTY SOURCE"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(205, 165)
        Me.Label8.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(161, 20)
        Me.Label8.TabIndex = 18810
        Me.Label8.Text = "WEIGHT SOURCE"
        '
        'ITalk_GroupBox2
        '
        Me.ITalk_GroupBox2.BackColor = System.Drawing.Color.Transparent
        Me.ITalk_GroupBox2.Controls.Add(Me.Label12)
        Me.ITalk_GroupBox2.Controls.Add(Me.T_Transfer_Remarks)
        Me.ITalk_GroupBox2.Controls.Add(Me.B_Transfer)
        Me.ITalk_GroupBox2.Controls.Add(Me.T_Qty_Transfer)
        Me.ITalk_GroupBox2.Controls.Add(Me.Label10)
        Me.ITalk_GroupBox2.Controls.Add(Me.Label9)
        Me.ITalk_GroupBox2.Controls.Add(Me.T_Weight_Transfer)
        Me.ITalk_GroupBox2.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ITalk_GroupBox2.Location = New System.Drawing.Point(802, 32)
        Me.ITalk_GroupBox2.Margin = New System.Windows.Forms.Padding(4)
        Me.ITalk_GroupBox2.MinimumSize = New System.Drawing.Size(158, 62)
        Me.ITalk_GroupBox2.Name = "ITalk_GroupBox2"
        Me.ITalk_GroupBox2.Padding = New System.Windows.Forms.Padding(6, 34, 6, 6)
        Me.ITalk_GroupBox2.Size = New System.Drawing.Size(392, 406)
        Me.ITalk_GroupBox2.TabIndex = 18826
        Me.ITalk_GroupBox2.Text = "Transfer Amount"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(22, 123)
        Me.Label12.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(194, 20)
        Me.Label12.TabIndex = 18825
        Me.Label12.Text = "TRANSFER REMARKS"
        '
        'T_Transfer_Remarks
        '
        Me.T_Transfer_Remarks.BackColor = System.Drawing.Color.White
        Me.T_Transfer_Remarks.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Transfer_Remarks.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Transfer_Remarks.ForeColor = System.Drawing.Color.Black
        Me.T_Transfer_Remarks.Location = New System.Drawing.Point(22, 147)
        Me.T_Transfer_Remarks.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Transfer_Remarks.Multiline = True
        Me.T_Transfer_Remarks.Name = "T_Transfer_Remarks"
        Me.T_Transfer_Remarks.Size = New System.Drawing.Size(341, 151)
        Me.T_Transfer_Remarks.TabIndex = 18824
        Me.T_Transfer_Remarks.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'DG_DROP
        '
        Me.DG_DROP.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG_DROP.Location = New System.Drawing.Point(1203, 13)
        Me.DG_DROP.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.DG_DROP.Name = "DG_DROP"
        Me.DG_DROP.RowHeadersWidth = 51
        Me.DG_DROP.Size = New System.Drawing.Size(27, 28)
        Me.DG_DROP.TabIndex = 18827
        Me.DG_DROP.Visible = False
        '
        'Frm_Operations_Transfer_Inventory_Gold_Bulk
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1244, 525)
        Me.Controls.Add(Me.DG_DROP)
        Me.Controls.Add(Me.ITalk_GroupBox2)
        Me.Controls.Add(Me.ITalk_GroupBox1)
        Me.Controls.Add(Me.G_General_Features)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Frm_Operations_Transfer_Inventory_Gold_Bulk"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Inventory Gold Bulk Transfer"
        Me.G_General_Features.ResumeLayout(False)
        Me.G_General_Features.PerformLayout()
        Me.ITalk_GroupBox1.ResumeLayout(False)
        Me.ITalk_GroupBox1.PerformLayout()
        Me.ITalk_GroupBox2.ResumeLayout(False)
        Me.ITalk_GroupBox2.PerformLayout()
        CType(Me.DG_DROP, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Label7 As Label
    Friend WithEvents T_Weight_From As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents T_Qty_From As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents T_Description_From As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents T_Barcode_From As TextBox
    Friend WithEvents B_Transfer As Button
    Friend WithEvents Label9 As Label
    Friend WithEvents T_Weight_Transfer As TextBox
    Friend WithEvents Label10 As Label
    Friend WithEvents T_Qty_Transfer As TextBox
    Friend WithEvents G_General_Features As iTalk.iTalk_GroupBox
    Friend WithEvents ITalk_GroupBox1 As iTalk.iTalk_GroupBox
    Friend WithEvents T_Weight_To As TextBox
    Friend WithEvents T_Barcode_To As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents T_Description_To As TextBox
    Friend WithEvents Label5 As Label
    Friend WithEvents T_Qty_To As TextBox
    Friend WithEvents Label6 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents ITalk_GroupBox2 As iTalk.iTalk_GroupBox
    Friend WithEvents L_Warehouse As Label
    Friend WithEvents CB_Warehouse_From As ComboBox
    Friend WithEvents L_Warehouse_To As Label
    Friend WithEvents CB_Warehouse_To As ComboBox
    Friend WithEvents DG_DROP As DataGridView
    Friend WithEvents Label12 As Label
    Friend WithEvents T_Transfer_Remarks As TextBox
End Class
