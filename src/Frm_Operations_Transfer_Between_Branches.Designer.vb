<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Operations_Transfer_Between_Branches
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
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Operations_Transfer_Between_Branches))
        Me.DG_DROP = New System.Windows.Forms.DataGridView()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.T_Weight_Target = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.T_Weight_Source = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.T_Qty_Target = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.T_Qty_Source = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.T_Description = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.T_Barcode = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.CB_Warehouse_Target = New System.Windows.Forms.ComboBox()
        Me.DG = New System.Windows.Forms.DataGridView()
        Me.SELECT_Transfer = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.CB_Warehouse_Source = New System.Windows.Forms.ComboBox()
        Me.L_Warehouse = New System.Windows.Forms.Label()
        Me.B_START_TRANSFER = New System.Windows.Forms.Button()
        Me.B_Search = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.CB_Approval_Needed = New System.Windows.Forms.CheckBox()
        Me.CB_Print = New System.Windows.Forms.CheckBox()
        Me.B_Add = New System.Windows.Forms.Button()
        Me.B_CLose = New System.Windows.Forms.Button()
        Me.CR_TEMPLATE2 = New System.Windows.Forms.CheckBox()
        Me.CR_TEMPLATE3 = New System.Windows.Forms.CheckBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.T_External_Ref_Number = New System.Windows.Forms.TextBox()
        Me.B_Search_External = New System.Windows.Forms.Button()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.T_TOTAL_COUNT = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.CB_Order_By = New System.Windows.Forms.ComboBox()
        Me.PB_Gallery1 = New System.Windows.Forms.PictureBox()
        Me.B_DELETE = New System.Windows.Forms.Button()
        CType(Me.DG_DROP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DG, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB_Gallery1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DG_DROP
        '
        Me.DG_DROP.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG_DROP.Location = New System.Drawing.Point(1517, 179)
        Me.DG_DROP.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.DG_DROP.Name = "DG_DROP"
        Me.DG_DROP.RowHeadersWidth = 51
        Me.DG_DROP.Size = New System.Drawing.Size(70, 28)
        Me.DG_DROP.TabIndex = 18796
        Me.DG_DROP.Visible = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(732, 311)
        Me.Label6.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(148, 20)
        Me.Label6.TabIndex = 18795
        Me.Label6.Text = "WEIGHT TARGET"
        '
        'T_Weight_Target
        '
        Me.T_Weight_Target.BackColor = System.Drawing.Color.White
        Me.T_Weight_Target.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Weight_Target.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Weight_Target.ForeColor = System.Drawing.Color.Black
        Me.T_Weight_Target.Location = New System.Drawing.Point(736, 335)
        Me.T_Weight_Target.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Weight_Target.Name = "T_Weight_Target"
        Me.T_Weight_Target.Size = New System.Drawing.Size(275, 26)
        Me.T_Weight_Target.TabIndex = 18794
        Me.T_Weight_Target.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(424, 311)
        Me.Label7.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(152, 20)
        Me.Label7.TabIndex = 18793
        Me.Label7.Text = "WEIGHT SOURCE"
        '
        'T_Weight_Source
        '
        Me.T_Weight_Source.BackColor = System.Drawing.Color.White
        Me.T_Weight_Source.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Weight_Source.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Weight_Source.ForeColor = System.Drawing.Color.Black
        Me.T_Weight_Source.Location = New System.Drawing.Point(424, 335)
        Me.T_Weight_Source.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Weight_Source.Name = "T_Weight_Source"
        Me.T_Weight_Source.ReadOnly = True
        Me.T_Weight_Source.Size = New System.Drawing.Size(275, 26)
        Me.T_Weight_Source.TabIndex = 18792
        Me.T_Weight_Source.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(732, 225)
        Me.Label5.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(114, 20)
        Me.Label5.TabIndex = 18791
        Me.Label5.Text = "QTY TARGET"
        '
        'T_Qty_Target
        '
        Me.T_Qty_Target.BackColor = System.Drawing.Color.White
        Me.T_Qty_Target.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Qty_Target.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Qty_Target.ForeColor = System.Drawing.Color.Black
        Me.T_Qty_Target.Location = New System.Drawing.Point(736, 249)
        Me.T_Qty_Target.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Qty_Target.Name = "T_Qty_Target"
        Me.T_Qty_Target.Size = New System.Drawing.Size(275, 26)
        Me.T_Qty_Target.TabIndex = 18790
        Me.T_Qty_Target.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(424, 227)
        Me.Label4.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(118, 20)
        Me.Label4.TabIndex = 18789
        Me.Label4.Text = "QTY SOURCE"
        '
        'T_Qty_Source
        '
        Me.T_Qty_Source.BackColor = System.Drawing.Color.White
        Me.T_Qty_Source.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Qty_Source.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Qty_Source.ForeColor = System.Drawing.Color.Black
        Me.T_Qty_Source.Location = New System.Drawing.Point(424, 251)
        Me.T_Qty_Source.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Qty_Source.Name = "T_Qty_Source"
        Me.T_Qty_Source.ReadOnly = True
        Me.T_Qty_Source.Size = New System.Drawing.Size(275, 26)
        Me.T_Qty_Source.TabIndex = 18788
        Me.T_Qty_Source.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(20, 304)
        Me.Label3.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(122, 20)
        Me.Label3.TabIndex = 18786
        Me.Label3.Text = "DESCRIPTION"
        '
        'T_Description
        '
        Me.T_Description.BackColor = System.Drawing.Color.White
        Me.T_Description.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Description.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Description.ForeColor = System.Drawing.Color.Black
        Me.T_Description.Location = New System.Drawing.Point(20, 335)
        Me.T_Description.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Description.Name = "T_Description"
        Me.T_Description.Size = New System.Drawing.Size(343, 26)
        Me.T_Description.TabIndex = 18785
        Me.T_Description.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(20, 163)
        Me.Label2.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(93, 20)
        Me.Label2.TabIndex = 18784
        Me.Label2.Text = "BARCODE"
        '
        'T_Barcode
        '
        Me.T_Barcode.BackColor = System.Drawing.Color.White
        Me.T_Barcode.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Barcode.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Barcode.ForeColor = System.Drawing.Color.Black
        Me.T_Barcode.Location = New System.Drawing.Point(20, 190)
        Me.T_Barcode.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Barcode.Name = "T_Barcode"
        Me.T_Barcode.Size = New System.Drawing.Size(233, 26)
        Me.T_Barcode.TabIndex = 18782
        Me.T_Barcode.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(421, 78)
        Me.Label1.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(191, 20)
        Me.Label1.TabIndex = 18780
        Me.Label1.Text = "TARGET WAREHOUSE"
        '
        'CB_Warehouse_Target
        '
        Me.CB_Warehouse_Target.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.CB_Warehouse_Target.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Warehouse_Target.ForeColor = System.Drawing.Color.Black
        Me.CB_Warehouse_Target.FormattingEnabled = True
        Me.CB_Warehouse_Target.Location = New System.Drawing.Point(420, 107)
        Me.CB_Warehouse_Target.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_Warehouse_Target.Name = "CB_Warehouse_Target"
        Me.CB_Warehouse_Target.Size = New System.Drawing.Size(275, 28)
        Me.CB_Warehouse_Target.TabIndex = 18781
        '
        'DG
        '
        Me.DG.AllowUserToAddRows = False
        Me.DG.AllowUserToDeleteRows = False
        Me.DG.AllowUserToOrderColumns = True
        Me.DG.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.DG.BackgroundColor = System.Drawing.Color.White
        Me.DG.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.SELECT_Transfer})
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DG.DefaultCellStyle = DataGridViewCellStyle2
        Me.DG.Location = New System.Drawing.Point(14, 382)
        Me.DG.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.DG.Name = "DG"
        Me.DG.RowHeadersVisible = False
        Me.DG.RowHeadersWidth = 57
        Me.DG.RowTemplate.Height = 40
        Me.DG.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DG.Size = New System.Drawing.Size(1369, 480)
        Me.DG.TabIndex = 18801
        '
        'SELECT_Transfer
        '
        Me.SELECT_Transfer.HeaderText = "DELETE"
        Me.SELECT_Transfer.MinimumWidth = 6
        Me.SELECT_Transfer.Name = "SELECT_Transfer"
        Me.SELECT_Transfer.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.SELECT_Transfer.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.SELECT_Transfer.Width = 91
        '
        'CB_Warehouse_Source
        '
        Me.CB_Warehouse_Source.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.CB_Warehouse_Source.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Warehouse_Source.ForeColor = System.Drawing.Color.Black
        Me.CB_Warehouse_Source.FormattingEnabled = True
        Me.CB_Warehouse_Source.Location = New System.Drawing.Point(20, 107)
        Me.CB_Warehouse_Source.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_Warehouse_Source.Name = "CB_Warehouse_Source"
        Me.CB_Warehouse_Source.Size = New System.Drawing.Size(339, 28)
        Me.CB_Warehouse_Source.TabIndex = 18779
        '
        'L_Warehouse
        '
        Me.L_Warehouse.AutoSize = True
        Me.L_Warehouse.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Warehouse.ForeColor = System.Drawing.Color.Black
        Me.L_Warehouse.Location = New System.Drawing.Point(22, 78)
        Me.L_Warehouse.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.L_Warehouse.Name = "L_Warehouse"
        Me.L_Warehouse.Size = New System.Drawing.Size(195, 20)
        Me.L_Warehouse.TabIndex = 18778
        Me.L_Warehouse.Text = "SOURCE WAREHOUSE"
        '
        'B_START_TRANSFER
        '
        Me.B_START_TRANSFER.BackColor = System.Drawing.Color.Gray
        Me.B_START_TRANSFER.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_START_TRANSFER.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.B_START_TRANSFER.FlatAppearance.BorderSize = 0
        Me.B_START_TRANSFER.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_START_TRANSFER.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_START_TRANSFER.ForeColor = System.Drawing.Color.White
        Me.B_START_TRANSFER.Location = New System.Drawing.Point(424, 12)
        Me.B_START_TRANSFER.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.B_START_TRANSFER.Name = "B_START_TRANSFER"
        Me.B_START_TRANSFER.Size = New System.Drawing.Size(275, 58)
        Me.B_START_TRANSFER.TabIndex = 18803
        Me.B_START_TRANSFER.Text = "START TRANSFER"
        Me.B_START_TRANSFER.UseVisualStyleBackColor = True
        '
        'B_Search
        '
        Me.B_Search.BackColor = System.Drawing.Color.Gray
        Me.B_Search.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Search.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.B_Search.FlatAppearance.BorderSize = 0
        Me.B_Search.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Search.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.2!)
        Me.B_Search.ForeColor = System.Drawing.Color.White
        Me.B_Search.Location = New System.Drawing.Point(263, 168)
        Me.B_Search.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.B_Search.Name = "B_Search"
        Me.B_Search.Size = New System.Drawing.Size(100, 58)
        Me.B_Search.TabIndex = 18802
        Me.B_Search.Text = "SEARCH"
        Me.B_Search.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.Gray
        Me.Button1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.Button1.FlatAppearance.BorderSize = 0
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.White
        Me.Button1.Location = New System.Drawing.Point(580, 891)
        Me.Button1.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(271, 58)
        Me.Button1.TabIndex = 18800
        Me.Button1.Text = "PRINT && CLOSE"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'CB_Approval_Needed
        '
        Me.CB_Approval_Needed.BackColor = System.Drawing.Color.Gray
        Me.CB_Approval_Needed.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CB_Approval_Needed.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB_Approval_Needed.ForeColor = System.Drawing.Color.White
        Me.CB_Approval_Needed.Location = New System.Drawing.Point(20, 13)
        Me.CB_Approval_Needed.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_Approval_Needed.Name = "CB_Approval_Needed"
        Me.CB_Approval_Needed.Size = New System.Drawing.Size(343, 57)
        Me.CB_Approval_Needed.TabIndex = 18798
        Me.CB_Approval_Needed.Text = "REQUIRES APPROVAL"
        Me.CB_Approval_Needed.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CB_Approval_Needed.UseVisualStyleBackColor = True
        '
        'CB_Print
        '
        Me.CB_Print.BackColor = System.Drawing.Color.Gray
        Me.CB_Print.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CB_Print.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB_Print.ForeColor = System.Drawing.Color.White
        Me.CB_Print.Location = New System.Drawing.Point(1074, 233)
        Me.CB_Print.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_Print.Name = "CB_Print"
        Me.CB_Print.Size = New System.Drawing.Size(178, 58)
        Me.CB_Print.TabIndex = 18797
        Me.CB_Print.Text = "PRINT RECEIPT"
        Me.CB_Print.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CB_Print.UseVisualStyleBackColor = True
        '
        'B_Add
        '
        Me.B_Add.BackColor = System.Drawing.Color.Gray
        Me.B_Add.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Add.Enabled = False
        Me.B_Add.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.B_Add.FlatAppearance.BorderSize = 0
        Me.B_Add.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Add.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Add.ForeColor = System.Drawing.Color.White
        Me.B_Add.Location = New System.Drawing.Point(1074, 318)
        Me.B_Add.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.B_Add.Name = "B_Add"
        Me.B_Add.Size = New System.Drawing.Size(178, 58)
        Me.B_Add.TabIndex = 18787
        Me.B_Add.Text = "ADD"
        Me.B_Add.UseVisualStyleBackColor = True
        '
        'B_CLose
        '
        Me.B_CLose.BackColor = System.Drawing.Color.Gray
        Me.B_CLose.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_CLose.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.B_CLose.FlatAppearance.BorderSize = 0
        Me.B_CLose.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_CLose.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_CLose.ForeColor = System.Drawing.Color.White
        Me.B_CLose.Location = New System.Drawing.Point(1247, 891)
        Me.B_CLose.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.B_CLose.Name = "B_CLose"
        Me.B_CLose.Size = New System.Drawing.Size(271, 58)
        Me.B_CLose.TabIndex = 18783
        Me.B_CLose.Text = "CLOSE"
        Me.B_CLose.UseVisualStyleBackColor = True
        '
        'CR_TEMPLATE2
        '
        Me.CR_TEMPLATE2.BackColor = System.Drawing.Color.DimGray
        Me.CR_TEMPLATE2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CR_TEMPLATE2.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.2!)
        Me.CR_TEMPLATE2.ForeColor = System.Drawing.Color.White
        Me.CR_TEMPLATE2.Location = New System.Drawing.Point(342, 891)
        Me.CR_TEMPLATE2.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CR_TEMPLATE2.Name = "CR_TEMPLATE2"
        Me.CR_TEMPLATE2.Size = New System.Drawing.Size(206, 23)
        Me.CR_TEMPLATE2.TabIndex = 18804
        Me.CR_TEMPLATE2.Text = "TEMPLATE 2"
        Me.CR_TEMPLATE2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CR_TEMPLATE2.UseVisualStyleBackColor = False
        '
        'CR_TEMPLATE3
        '
        Me.CR_TEMPLATE3.BackColor = System.Drawing.Color.DimGray
        Me.CR_TEMPLATE3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CR_TEMPLATE3.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.2!)
        Me.CR_TEMPLATE3.ForeColor = System.Drawing.Color.White
        Me.CR_TEMPLATE3.Location = New System.Drawing.Point(342, 922)
        Me.CR_TEMPLATE3.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CR_TEMPLATE3.Name = "CR_TEMPLATE3"
        Me.CR_TEMPLATE3.Size = New System.Drawing.Size(206, 23)
        Me.CR_TEMPLATE3.TabIndex = 18805
        Me.CR_TEMPLATE3.Text = "TEMPLATE 3"
        Me.CR_TEMPLATE3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CR_TEMPLATE3.UseVisualStyleBackColor = False
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(420, 158)
        Me.Label8.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(144, 20)
        Me.Label8.TabIndex = 18807
        Me.Label8.Text = "EXTERNAL REF#"
        '
        'T_External_Ref_Number
        '
        Me.T_External_Ref_Number.BackColor = System.Drawing.Color.White
        Me.T_External_Ref_Number.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_External_Ref_Number.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_External_Ref_Number.ForeColor = System.Drawing.Color.Black
        Me.T_External_Ref_Number.Location = New System.Drawing.Point(420, 185)
        Me.T_External_Ref_Number.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_External_Ref_Number.Name = "T_External_Ref_Number"
        Me.T_External_Ref_Number.Size = New System.Drawing.Size(279, 26)
        Me.T_External_Ref_Number.TabIndex = 18806
        Me.T_External_Ref_Number.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'B_Search_External
        '
        Me.B_Search_External.BackColor = System.Drawing.Color.Gray
        Me.B_Search_External.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Search_External.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.B_Search_External.FlatAppearance.BorderSize = 0
        Me.B_Search_External.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Search_External.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.2!)
        Me.B_Search_External.ForeColor = System.Drawing.Color.White
        Me.B_Search_External.Location = New System.Drawing.Point(736, 158)
        Me.B_Search_External.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.B_Search_External.Name = "B_Search_External"
        Me.B_Search_External.Size = New System.Drawing.Size(100, 58)
        Me.B_Search_External.TabIndex = 18808
        Me.B_Search_External.Text = "SEARCH"
        Me.B_Search_External.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(14, 880)
        Me.Label9.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(127, 20)
        Me.Label9.TabIndex = 18810
        Me.Label9.Text = "TOTAL COUNT"
        '
        'T_TOTAL_COUNT
        '
        Me.T_TOTAL_COUNT.BackColor = System.Drawing.Color.White
        Me.T_TOTAL_COUNT.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_TOTAL_COUNT.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_TOTAL_COUNT.ForeColor = System.Drawing.Color.Black
        Me.T_TOTAL_COUNT.Location = New System.Drawing.Point(14, 904)
        Me.T_TOTAL_COUNT.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_TOTAL_COUNT.Name = "T_TOTAL_COUNT"
        Me.T_TOTAL_COUNT.ReadOnly = True
        Me.T_TOTAL_COUNT.Size = New System.Drawing.Size(275, 26)
        Me.T_TOTAL_COUNT.TabIndex = 18809
        Me.T_TOTAL_COUNT.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(891, 893)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(82, 20)
        Me.Label12.TabIndex = 18867
        Me.Label12.Text = "SORT BY"
        '
        'CB_Order_By
        '
        Me.CB_Order_By.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.CB_Order_By.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Order_By.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB_Order_By.ForeColor = System.Drawing.Color.Black
        Me.CB_Order_By.FormattingEnabled = True
        Me.CB_Order_By.Items.AddRange(New Object() {"Order by ID", "Order by Barcode"})
        Me.CB_Order_By.Location = New System.Drawing.Point(895, 914)
        Me.CB_Order_By.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CB_Order_By.Name = "CB_Order_By"
        Me.CB_Order_By.Size = New System.Drawing.Size(293, 24)
        Me.CB_Order_By.TabIndex = 18866
        '
        'PB_Gallery1
        '
        Me.PB_Gallery1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PB_Gallery1.Location = New System.Drawing.Point(1323, 227)
        Me.PB_Gallery1.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.PB_Gallery1.Name = "PB_Gallery1"
        Me.PB_Gallery1.Size = New System.Drawing.Size(212, 141)
        Me.PB_Gallery1.TabIndex = 18868
        Me.PB_Gallery1.TabStop = False
        '
        'B_DELETE
        '
        Me.B_DELETE.BackColor = System.Drawing.Color.Gray
        Me.B_DELETE.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_DELETE.Enabled = False
        Me.B_DELETE.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.B_DELETE.FlatAppearance.BorderSize = 0
        Me.B_DELETE.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_DELETE.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_DELETE.ForeColor = System.Drawing.Color.White
        Me.B_DELETE.Location = New System.Drawing.Point(1074, 139)
        Me.B_DELETE.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.B_DELETE.Name = "B_DELETE"
        Me.B_DELETE.Size = New System.Drawing.Size(178, 58)
        Me.B_DELETE.TabIndex = 18869
        Me.B_DELETE.Text = "DELETE"
        Me.B_DELETE.UseVisualStyleBackColor = True
        Me.B_DELETE.Visible = False
        '
        'Frm_Operations_Transfer_Between_Branches
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1601, 1053)
        Me.Controls.Add(Me.B_DELETE)
        Me.Controls.Add(Me.PB_Gallery1)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.CB_Order_By)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.T_TOTAL_COUNT)
        Me.Controls.Add(Me.B_Search_External)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.T_External_Ref_Number)
        Me.Controls.Add(Me.CR_TEMPLATE3)
        Me.Controls.Add(Me.CR_TEMPLATE2)
        Me.Controls.Add(Me.B_START_TRANSFER)
        Me.Controls.Add(Me.B_Search)
        Me.Controls.Add(Me.DG)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.CB_Approval_Needed)
        Me.Controls.Add(Me.CB_Print)
        Me.Controls.Add(Me.DG_DROP)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.T_Weight_Target)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.T_Weight_Source)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.T_Qty_Target)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.T_Qty_Source)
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
        Me.Name = "Frm_Operations_Transfer_Between_Branches"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Tansfer Between Branches"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.DG_DROP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DG, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB_Gallery1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents CB_Print As CheckBox
    Friend WithEvents DG_DROP As DataGridView
    Friend WithEvents Label6 As Label
    Friend WithEvents T_Weight_Target As TextBox
    Friend WithEvents Label7 As Label
    Friend WithEvents T_Weight_Source As TextBox
    Friend WithEvents Label5 As Label
    Friend WithEvents T_Qty_Target As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents T_Qty_Source As TextBox
    Friend WithEvents B_Add As Button
    Friend WithEvents Label3 As Label
    Friend WithEvents T_Description As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents B_CLose As Button
    Friend WithEvents T_Barcode As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents CB_Warehouse_Target As ComboBox
    Friend WithEvents CB_Approval_Needed As CheckBox
    Friend WithEvents Button1 As Button
    Friend WithEvents DG As DataGridView
    Friend WithEvents B_Search As Button
    Friend WithEvents B_START_TRANSFER As Button
    Friend WithEvents CB_Warehouse_Source As ComboBox
    Friend WithEvents L_Warehouse As Label
    Friend WithEvents CR_TEMPLATE2 As CheckBox
    Friend WithEvents CR_TEMPLATE3 As CheckBox
    Friend WithEvents Label8 As Label
    Friend WithEvents T_External_Ref_Number As TextBox
    Friend WithEvents B_Search_External As Button
    Friend WithEvents Label9 As Label
    Friend WithEvents T_TOTAL_COUNT As TextBox
    Friend WithEvents Label12 As Label
    Friend WithEvents CB_Order_By As ComboBox
    Friend WithEvents PB_Gallery1 As PictureBox
    Friend WithEvents B_DELETE As Button
    Friend WithEvents SELECT_Transfer As DataGridViewButtonColumn
End Class
