<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class Frm_Operations_Transfer_Gems_Between_Branches
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Operations_Transfer_Gems_Between_Branches))
        Me.DG = New System.Windows.Forms.DataGridView()
        Me.DG_DROP = New System.Windows.Forms.DataGridView()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.T_Stones_Target = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.T_Stones_Source = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.T_CARAT_Target = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.T_CARAT_Source = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.T_Description = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.T_Barcode = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.CB_Warehouse_Target = New System.Windows.Forms.ComboBox()
        Me.L_Warehouse = New System.Windows.Forms.Label()
        Me.CB_Warehouse_Source = New System.Windows.Forms.ComboBox()
        Me.B_START_TRANSFER = New System.Windows.Forms.Button()
        Me.B_Search = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.CB_Approval_Needed = New System.Windows.Forms.CheckBox()
        Me.CB_Print = New System.Windows.Forms.CheckBox()
        Me.B_Add = New System.Windows.Forms.Button()
        Me.B_CLose = New System.Windows.Forms.Button()
        CType(Me.DG, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DG_DROP, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DG
        '
        Me.DG.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.ColumnHeader
        Me.DG.BackgroundColor = System.Drawing.Color.White
        Me.DG.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DG.DefaultCellStyle = DataGridViewCellStyle3
        Me.DG.Location = New System.Drawing.Point(8, 382)
        Me.DG.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.DG.Name = "DG"
        Me.DG.RowHeadersVisible = False
        Me.DG.RowHeadersWidth = 57
        Me.DG.RowTemplate.Height = 40
        Me.DG.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DG.Size = New System.Drawing.Size(1369, 480)
        Me.DG.TabIndex = 18826
        '
        'DG_DROP
        '
        Me.DG_DROP.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG_DROP.Location = New System.Drawing.Point(1511, 179)
        Me.DG_DROP.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.DG_DROP.Name = "DG_DROP"
        Me.DG_DROP.RowHeadersWidth = 51
        Me.DG_DROP.Size = New System.Drawing.Size(70, 28)
        Me.DG_DROP.TabIndex = 18822
        Me.DG_DROP.Visible = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(726, 311)
        Me.Label6.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(153, 20)
        Me.Label6.TabIndex = 18821
        Me.Label6.Text = "STONES TARGET"
        '
        'T_Stones_Target
        '
        Me.T_Stones_Target.BackColor = System.Drawing.Color.White
        Me.T_Stones_Target.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Stones_Target.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Stones_Target.ForeColor = System.Drawing.Color.Black
        Me.T_Stones_Target.Location = New System.Drawing.Point(730, 335)
        Me.T_Stones_Target.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Stones_Target.Name = "T_Stones_Target"
        Me.T_Stones_Target.Size = New System.Drawing.Size(275, 26)
        Me.T_Stones_Target.TabIndex = 18820
        Me.T_Stones_Target.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(418, 311)
        Me.Label7.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(158, 20)
        Me.Label7.TabIndex = 18819
        Me.Label7.Text = "STONES SOURCE"
        '
        'T_Stones_Source
        '
        Me.T_Stones_Source.BackColor = System.Drawing.Color.White
        Me.T_Stones_Source.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Stones_Source.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Stones_Source.ForeColor = System.Drawing.Color.Black
        Me.T_Stones_Source.Location = New System.Drawing.Point(418, 335)
        Me.T_Stones_Source.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Stones_Source.Name = "T_Stones_Source"
        Me.T_Stones_Source.ReadOnly = True
        Me.T_Stones_Source.Size = New System.Drawing.Size(275, 26)
        Me.T_Stones_Source.TabIndex = 18818
        Me.T_Stones_Source.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(726, 225)
        Me.Label5.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(143, 20)
        Me.Label5.TabIndex = 18817
        Me.Label5.Text = "CARAT TARGET"
        '
        'T_CARAT_Target
        '
        Me.T_CARAT_Target.BackColor = System.Drawing.Color.White
        Me.T_CARAT_Target.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_CARAT_Target.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_CARAT_Target.ForeColor = System.Drawing.Color.Black
        Me.T_CARAT_Target.Location = New System.Drawing.Point(730, 249)
        Me.T_CARAT_Target.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_CARAT_Target.Name = "T_CARAT_Target"
        Me.T_CARAT_Target.Size = New System.Drawing.Size(275, 26)
        Me.T_CARAT_Target.TabIndex = 18816
        Me.T_CARAT_Target.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(418, 227)
        Me.Label4.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(148, 20)
        Me.Label4.TabIndex = 18815
        Me.Label4.Text = "CARAT SOURCE"
        '
        'T_CARAT_Source
        '
        Me.T_CARAT_Source.BackColor = System.Drawing.Color.White
        Me.T_CARAT_Source.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_CARAT_Source.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_CARAT_Source.ForeColor = System.Drawing.Color.Black
        Me.T_CARAT_Source.Location = New System.Drawing.Point(418, 251)
        Me.T_CARAT_Source.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_CARAT_Source.Name = "T_CARAT_Source"
        Me.T_CARAT_Source.ReadOnly = True
        Me.T_CARAT_Source.Size = New System.Drawing.Size(275, 26)
        Me.T_CARAT_Source.TabIndex = 18814
        Me.T_CARAT_Source.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(14, 304)
        Me.Label3.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(130, 20)
        Me.Label3.TabIndex = 18812
        Me.Label3.Text = "DESCRIPTION"
        '
        'T_Description
        '
        Me.T_Description.BackColor = System.Drawing.Color.White
        Me.T_Description.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Description.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Description.ForeColor = System.Drawing.Color.Black
        Me.T_Description.Location = New System.Drawing.Point(14, 335)
        Me.T_Description.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Description.Name = "T_Description"
        Me.T_Description.Size = New System.Drawing.Size(343, 26)
        Me.T_Description.TabIndex = 18811
        Me.T_Description.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(14, 218)
        Me.Label2.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(97, 20)
        Me.Label2.TabIndex = 18810
        Me.Label2.Text = "BARCODE"
        '
        'T_Barcode
        '
        Me.T_Barcode.BackColor = System.Drawing.Color.White
        Me.T_Barcode.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Barcode.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Barcode.ForeColor = System.Drawing.Color.Black
        Me.T_Barcode.Location = New System.Drawing.Point(14, 249)
        Me.T_Barcode.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Barcode.Name = "T_Barcode"
        Me.T_Barcode.Size = New System.Drawing.Size(233, 26)
        Me.T_Barcode.TabIndex = 18808
        Me.T_Barcode.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(419, 123)
        Me.Label1.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(198, 20)
        Me.Label1.TabIndex = 18806
        Me.Label1.Text = "TARGET WAREHOUSE"
        '
        'CB_Warehouse_Target
        '
        Me.CB_Warehouse_Target.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.CB_Warehouse_Target.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Warehouse_Target.ForeColor = System.Drawing.Color.Black
        Me.CB_Warehouse_Target.FormattingEnabled = True
        Me.CB_Warehouse_Target.Location = New System.Drawing.Point(418, 152)
        Me.CB_Warehouse_Target.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_Warehouse_Target.Name = "CB_Warehouse_Target"
        Me.CB_Warehouse_Target.Size = New System.Drawing.Size(275, 28)
        Me.CB_Warehouse_Target.TabIndex = 18807
        '
        'L_Warehouse
        '
        Me.L_Warehouse.AutoSize = True
        Me.L_Warehouse.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Warehouse.ForeColor = System.Drawing.Color.Black
        Me.L_Warehouse.Location = New System.Drawing.Point(20, 123)
        Me.L_Warehouse.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.L_Warehouse.Name = "L_Warehouse"
        Me.L_Warehouse.Size = New System.Drawing.Size(203, 20)
        Me.L_Warehouse.TabIndex = 18804
        Me.L_Warehouse.Text = "SOURCE WAREHOUSE"
        '
        'CB_Warehouse_Source
        '
        Me.CB_Warehouse_Source.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.CB_Warehouse_Source.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Warehouse_Source.ForeColor = System.Drawing.Color.Black
        Me.CB_Warehouse_Source.FormattingEnabled = True
        Me.CB_Warehouse_Source.Location = New System.Drawing.Point(18, 152)
        Me.CB_Warehouse_Source.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_Warehouse_Source.Name = "CB_Warehouse_Source"
        Me.CB_Warehouse_Source.Size = New System.Drawing.Size(339, 28)
        Me.CB_Warehouse_Source.TabIndex = 18805
        '
        'B_START_TRANSFER
        '
        Me.B_START_TRANSFER.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_START_TRANSFER.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.B_START_TRANSFER.FlatAppearance.BorderSize = 0
        Me.B_START_TRANSFER.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_START_TRANSFER.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_START_TRANSFER.ForeColor = System.Drawing.Color.White
        Me.B_START_TRANSFER.Location = New System.Drawing.Point(418, 12)
        Me.B_START_TRANSFER.BackColor = Color.Gray
        Me.B_START_TRANSFER.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.B_START_TRANSFER.Name = "B_START_TRANSFER"
        Me.B_START_TRANSFER.Size = New System.Drawing.Size(275, 58)
        Me.B_START_TRANSFER.TabIndex = 18828
        Me.B_START_TRANSFER.Text = "START TRANSFER"
        Me.B_START_TRANSFER.UseVisualStyleBackColor = True
        '
        'B_Search
        '
        Me.B_Search.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Search.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.B_Search.FlatAppearance.BorderSize = 0
        Me.B_Search.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Search.Font = New System.Drawing.Font("Gotham Bold", 8.2!)
        Me.B_Search.ForeColor = System.Drawing.Color.White
        Me.B_Search.Location = New System.Drawing.Point(257, 227)
        Me.B_Search.BackColor = Color.Gray
        Me.B_Search.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.B_Search.Name = "B_Search"
        Me.B_Search.Size = New System.Drawing.Size(100, 58)
        Me.B_Search.TabIndex = 18827
        Me.B_Search.Text = "SEARCH"
        Me.B_Search.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.Button1.FlatAppearance.BorderSize = 0
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.White
        Me.Button1.Location = New System.Drawing.Point(760, 887)
        Me.Button1.BackColor = Color.Gray
        Me.Button1.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(271, 58)
        Me.Button1.TabIndex = 18825
        Me.Button1.Text = "PRINT && CLOSE"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'CB_Approval_Needed
        '
        Me.CB_Approval_Needed.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CB_Approval_Needed.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB_Approval_Needed.ForeColor = System.Drawing.Color.White
        Me.CB_Approval_Needed.Location = New System.Drawing.Point(14, 13)
        Me.CB_Approval_Needed.BackColor = Color.Gray
        Me.CB_Approval_Needed.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_Approval_Needed.Name = "CB_Approval_Needed"
        Me.CB_Approval_Needed.Size = New System.Drawing.Size(343, 57)
        Me.CB_Approval_Needed.TabIndex = 18824
        Me.CB_Approval_Needed.Text = "REQUIRES APPROVAL"
        Me.CB_Approval_Needed.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CB_Approval_Needed.UseVisualStyleBackColor = True
        '
        'CB_Print
        '
        Me.CB_Print.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CB_Print.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB_Print.ForeColor = System.Drawing.Color.White
        Me.CB_Print.Location = New System.Drawing.Point(1068, 233)
        Me.CB_Print.BackColor = Color.Gray
        Me.CB_Print.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_Print.Name = "CB_Print"
        Me.CB_Print.Size = New System.Drawing.Size(178, 58)
        Me.CB_Print.TabIndex = 18823
        Me.CB_Print.Text = "PRINT RECEIPT"
        Me.CB_Print.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CB_Print.UseVisualStyleBackColor = True
        '
        'B_Add
        '
        Me.B_Add.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Add.Enabled = False
        Me.B_Add.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.B_Add.FlatAppearance.BorderSize = 0
        Me.B_Add.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Add.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Add.ForeColor = System.Drawing.Color.White
        Me.B_Add.Location = New System.Drawing.Point(1068, 318)
        Me.B_Add.BackColor = Color.Gray
        Me.B_Add.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.B_Add.Name = "B_Add"
        Me.B_Add.Size = New System.Drawing.Size(178, 58)
        Me.B_Add.TabIndex = 18813
        Me.B_Add.Text = "ADD"
        Me.B_Add.UseVisualStyleBackColor = True
        '
        'B_CLose
        '
        Me.B_CLose.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_CLose.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.B_CLose.FlatAppearance.BorderSize = 0
        Me.B_CLose.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_CLose.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_CLose.ForeColor = System.Drawing.Color.White
        Me.B_CLose.Location = New System.Drawing.Point(1068, 887)
        Me.B_CLose.BackColor = Color.Gray
        Me.B_CLose.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.B_CLose.Name = "B_CLose"
        Me.B_CLose.Size = New System.Drawing.Size(271, 58)
        Me.B_CLose.TabIndex = 18809
        Me.B_CLose.Text = "CLOSE"
        Me.B_CLose.UseVisualStyleBackColor = True
        '
        'Frm_Operations_Transfer_Gems_Between_Branches
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1495, 1057)
        Me.Controls.Add(Me.B_START_TRANSFER)
        Me.Controls.Add(Me.B_Search)
        Me.Controls.Add(Me.DG)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.CB_Approval_Needed)
        Me.Controls.Add(Me.CB_Print)
        Me.Controls.Add(Me.DG_DROP)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.T_Stones_Target)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.T_Stones_Source)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.T_CARAT_Target)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.T_CARAT_Source)
        Me.Controls.Add(Me.B_Add)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.T_Description)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.B_CLose)
        Me.Controls.Add(Me.T_Barcode)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.CB_Warehouse_Target)
        Me.Controls.Add(Me.L_Warehouse)
        Me.Controls.Add(Me.CB_Warehouse_Source)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Frm_Operations_Transfer_Gems_Between_Branches"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Transfer Gems Between Branches"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.DG, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DG_DROP, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents B_START_TRANSFER As Button
    Friend WithEvents B_Search As Button
    Friend WithEvents DG As DataGridView
    Friend WithEvents Button1 As Button
    Friend WithEvents CB_Approval_Needed As CheckBox
    Friend WithEvents CB_Print As CheckBox
    Friend WithEvents DG_DROP As DataGridView
    Friend WithEvents Label6 As Label
    Friend WithEvents T_Stones_Target As TextBox
    Friend WithEvents Label7 As Label
    Friend WithEvents T_Stones_Source As TextBox
    Friend WithEvents Label5 As Label
    Friend WithEvents T_CARAT_Target As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents T_CARAT_Source As TextBox
    Friend WithEvents B_Add As Button
    Friend WithEvents Label3 As Label
    Friend WithEvents T_Description As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents B_CLose As Button
    Friend WithEvents T_Barcode As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents CB_Warehouse_Target As ComboBox
    Friend WithEvents L_Warehouse As Label
    Friend WithEvents CB_Warehouse_Source As ComboBox
End Class
