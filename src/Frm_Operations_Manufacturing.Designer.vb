<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Operations_Manufacturing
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
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.DG_Products = New System.Windows.Forms.DataGridView()
        Me.Column1 = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.TP_Summary = New System.Windows.Forms.TabPage()
        Me.T_Order_Description = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.B_Close1 = New System.Windows.Forms.Button()
        Me.B_Search = New System.Windows.Forms.Button()
        Me.B_New = New System.Windows.Forms.Button()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TC_Manufacturing = New System.Windows.Forms.TabControl()
        Me.TP_Details = New System.Windows.Forms.TabPage()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.B_Delete = New System.Windows.Forms.Button()
        Me.P_Product = New System.Windows.Forms.Panel()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.CB_Worker_Details = New System.Windows.Forms.ComboBox()
        Me.B_Open_Form = New System.Windows.Forms.Button()
        Me.RB_Receiving = New System.Windows.Forms.RadioButton()
        Me.RB_Giving = New System.Windows.Forms.RadioButton()
        Me.DG_Product_Details = New System.Windows.Forms.DataGridView()
        Me.DataGridViewButtonColumn1 = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.P_Details = New System.Windows.Forms.Panel()
        Me.B_Lookup_Item = New System.Windows.Forms.Button()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.T_Client_Notes = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.T_Notes = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.B_Start_Order = New System.Windows.Forms.Button()
        Me.T_Description = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.B_Capture_Image = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.B_Upload = New System.Windows.Forms.Button()
        Me.T_QTY = New System.Windows.Forms.TextBox()
        Me.PB_Gallery1 = New System.Windows.Forms.PictureBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.T_Ref_Number = New System.Windows.Forms.TextBox()
        Me.B_Finish_Order = New System.Windows.Forms.Button()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.DG_Temp = New System.Windows.Forms.DataGridView()
        CType(Me.DG_Products, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TP_Summary.SuspendLayout()
        Me.TC_Manufacturing.SuspendLayout()
        Me.TP_Details.SuspendLayout()
        Me.P_Product.SuspendLayout()
        CType(Me.DG_Product_Details, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.P_Details.SuspendLayout()
        CType(Me.PB_Gallery1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DG_Temp, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DG_Products
        '
        Me.DG_Products.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.ColumnHeader
        Me.DG_Products.BackgroundColor = System.Drawing.Color.White
        Me.DG_Products.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DG_Products.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG_Products.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1})
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle8.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DG_Products.DefaultCellStyle = DataGridViewCellStyle8
        Me.DG_Products.Location = New System.Drawing.Point(5, 153)
        Me.DG_Products.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.DG_Products.Name = "DG_Products"
        Me.DG_Products.RowHeadersVisible = False
        Me.DG_Products.RowHeadersWidth = 51
        Me.DG_Products.RowTemplate.Height = 40
        Me.DG_Products.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DG_Products.Size = New System.Drawing.Size(1473, 490)
        Me.DG_Products.TabIndex = 1862
        '
        'Column1
        '
        Me.Column1.HeaderText = "Select Case"
        Me.Column1.MinimumWidth = 6
        Me.Column1.Name = "Column1"
        Me.Column1.Text = "Select Case"
        Me.Column1.UseColumnTextForButtonValue = True
        Me.Column1.Width = 89
        '
        'TP_Summary
        '
        Me.TP_Summary.Controls.Add(Me.T_Order_Description)
        Me.TP_Summary.Controls.Add(Me.Label2)
        Me.TP_Summary.Controls.Add(Me.B_Close1)
        Me.TP_Summary.Controls.Add(Me.B_Search)
        Me.TP_Summary.Controls.Add(Me.B_New)
        Me.TP_Summary.Controls.Add(Me.Label7)
        Me.TP_Summary.Controls.Add(Me.DG_Products)
        Me.TP_Summary.Location = New System.Drawing.Point(4, 25)
        Me.TP_Summary.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.TP_Summary.Name = "TP_Summary"
        Me.TP_Summary.Padding = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.TP_Summary.Size = New System.Drawing.Size(1769, 921)
        Me.TP_Summary.TabIndex = 0
        Me.TP_Summary.Text = "Main"
        Me.TP_Summary.UseVisualStyleBackColor = True
        '
        'T_Order_Description
        '
        Me.T_Order_Description.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Order_Description.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Order_Description.ForeColor = System.Drawing.Color.Black
        Me.T_Order_Description.Location = New System.Drawing.Point(15, 100)
        Me.T_Order_Description.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Order_Description.Name = "T_Order_Description"
        Me.T_Order_Description.Size = New System.Drawing.Size(343, 26)
        Me.T_Order_Description.TabIndex = 18644
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(11, 76)
        Me.Label2.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(143, 20)
        Me.Label2.TabIndex = 18645
        Me.Label2.Text = "Order Description"
        '
        'B_Close1
        '
        Me.B_Close1.BackColor = System.Drawing.Color.Gray
        Me.B_Close1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Close1.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Close1.FlatAppearance.BorderSize = 0
        Me.B_Close1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Close1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Close1.ForeColor = System.Drawing.Color.White
        Me.B_Close1.Location = New System.Drawing.Point(1429, 682)
        Me.B_Close1.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.B_Close1.Name = "B_Close1"
        Me.B_Close1.Size = New System.Drawing.Size(209, 79)
        Me.B_Close1.TabIndex = 2008
        Me.B_Close1.UseVisualStyleBackColor = False
        '
        'B_Search
        '
        Me.B_Search.BackColor = System.Drawing.Color.Gray
        Me.B_Search.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Search.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Search.FlatAppearance.BorderSize = 0
        Me.B_Search.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Search.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Search.ForeColor = System.Drawing.Color.White
        Me.B_Search.Location = New System.Drawing.Point(1005, 70)
        Me.B_Search.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.B_Search.Name = "B_Search"
        Me.B_Search.Size = New System.Drawing.Size(209, 79)
        Me.B_Search.TabIndex = 2007
        Me.B_Search.Text = "Search"
        Me.B_Search.UseVisualStyleBackColor = False
        '
        'B_New
        '
        Me.B_New.BackColor = System.Drawing.Color.Gray
        Me.B_New.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_New.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.B_New.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_New.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_New.ForeColor = System.Drawing.Color.White
        Me.B_New.Location = New System.Drawing.Point(1355, 64)
        Me.B_New.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.B_New.Name = "B_New"
        Me.B_New.Size = New System.Drawing.Size(120, 85)
        Me.B_New.TabIndex = 4
        Me.B_New.Text = "New"
        Me.B_New.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.B_New.UseCompatibleTextRendering = True
        Me.B_New.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(8, 16)
        Me.Label7.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(450, 36)
        Me.Label7.TabIndex = 1863
        Me.Label7.Text = "Pending Manufacturing Orders"
        '
        'TC_Manufacturing
        '
        Me.TC_Manufacturing.Controls.Add(Me.TP_Summary)
        Me.TC_Manufacturing.Controls.Add(Me.TP_Details)
        Me.TC_Manufacturing.Location = New System.Drawing.Point(13, 57)
        Me.TC_Manufacturing.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.TC_Manufacturing.Name = "TC_Manufacturing"
        Me.TC_Manufacturing.SelectedIndex = 0
        Me.TC_Manufacturing.Size = New System.Drawing.Size(1777, 950)
        Me.TC_Manufacturing.TabIndex = 1869
        '
        'TP_Details
        '
        Me.TP_Details.Controls.Add(Me.Button1)
        Me.TP_Details.Controls.Add(Me.B_Delete)
        Me.TP_Details.Controls.Add(Me.P_Product)
        Me.TP_Details.Controls.Add(Me.P_Details)
        Me.TP_Details.Controls.Add(Me.B_Finish_Order)
        Me.TP_Details.Location = New System.Drawing.Point(4, 25)
        Me.TP_Details.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.TP_Details.Name = "TP_Details"
        Me.TP_Details.Padding = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.TP_Details.Size = New System.Drawing.Size(1769, 921)
        Me.TP_Details.TabIndex = 1
        Me.TP_Details.Text = "Manufacturing Order Details"
        Me.TP_Details.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.Gray
        Me.Button1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.Button1.FlatAppearance.BorderSize = 0
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.White
        Me.Button1.Location = New System.Drawing.Point(1619, 51)
        Me.Button1.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(105, 53)
        Me.Button1.TabIndex = 18655
        Me.Button1.Text = "Back"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'B_Delete
        '
        Me.B_Delete.BackColor = System.Drawing.Color.Gray
        Me.B_Delete.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Delete.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.B_Delete.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Delete.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Delete.ForeColor = System.Drawing.Color.White
        Me.B_Delete.Location = New System.Drawing.Point(1619, 133)
        Me.B_Delete.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.B_Delete.Name = "B_Delete"
        Me.B_Delete.Size = New System.Drawing.Size(109, 74)
        Me.B_Delete.TabIndex = 18643
        Me.B_Delete.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.B_Delete.UseCompatibleTextRendering = True
        Me.B_Delete.UseVisualStyleBackColor = True
        '
        'P_Product
        '
        Me.P_Product.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.P_Product.Controls.Add(Me.Label4)
        Me.P_Product.Controls.Add(Me.CB_Worker_Details)
        Me.P_Product.Controls.Add(Me.B_Open_Form)
        Me.P_Product.Controls.Add(Me.RB_Receiving)
        Me.P_Product.Controls.Add(Me.RB_Giving)
        Me.P_Product.Controls.Add(Me.DG_Product_Details)
        Me.P_Product.Location = New System.Drawing.Point(11, 220)
        Me.P_Product.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.P_Product.Name = "P_Product"
        Me.P_Product.Size = New System.Drawing.Size(1745, 693)
        Me.P_Product.TabIndex = 603
        Me.P_Product.Visible = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(21, 20)
        Me.Label4.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(69, 20)
        Me.Label4.TabIndex = 18654
        Me.Label4.Text = "Worker"
        '
        'CB_Worker_Details
        '
        Me.CB_Worker_Details.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Worker_Details.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.CB_Worker_Details.FormattingEnabled = True
        Me.CB_Worker_Details.Location = New System.Drawing.Point(105, 17)
        Me.CB_Worker_Details.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_Worker_Details.Name = "CB_Worker_Details"
        Me.CB_Worker_Details.Size = New System.Drawing.Size(271, 28)
        Me.CB_Worker_Details.TabIndex = 18653
        '
        'B_Open_Form
        '
        Me.B_Open_Form.BackColor = System.Drawing.Color.Gray
        Me.B_Open_Form.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Open_Form.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.B_Open_Form.FlatAppearance.BorderSize = 0
        Me.B_Open_Form.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Open_Form.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Open_Form.ForeColor = System.Drawing.Color.White
        Me.B_Open_Form.Location = New System.Drawing.Point(699, 4)
        Me.B_Open_Form.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.B_Open_Form.Name = "B_Open_Form"
        Me.B_Open_Form.Size = New System.Drawing.Size(168, 53)
        Me.B_Open_Form.TabIndex = 18652
        Me.B_Open_Form.Text = "Open Form"
        Me.B_Open_Form.UseVisualStyleBackColor = True
        '
        'RB_Receiving
        '
        Me.RB_Receiving.AutoSize = True
        Me.RB_Receiving.Font = New System.Drawing.Font("Tahoma", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RB_Receiving.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.RB_Receiving.Location = New System.Drawing.Point(543, 17)
        Me.RB_Receiving.Margin = New System.Windows.Forms.Padding(5, 2, 5, 2)
        Me.RB_Receiving.Name = "RB_Receiving"
        Me.RB_Receiving.Size = New System.Drawing.Size(114, 25)
        Me.RB_Receiving.TabIndex = 1878
        Me.RB_Receiving.TabStop = True
        Me.RB_Receiving.Text = "Receiving"
        Me.RB_Receiving.UseVisualStyleBackColor = True
        '
        'RB_Giving
        '
        Me.RB_Giving.AutoSize = True
        Me.RB_Giving.Checked = True
        Me.RB_Giving.Font = New System.Drawing.Font("Tahoma", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RB_Giving.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.RB_Giving.Location = New System.Drawing.Point(399, 17)
        Me.RB_Giving.Margin = New System.Windows.Forms.Padding(5, 2, 5, 2)
        Me.RB_Giving.Name = "RB_Giving"
        Me.RB_Giving.Size = New System.Drawing.Size(86, 25)
        Me.RB_Giving.TabIndex = 1877
        Me.RB_Giving.TabStop = True
        Me.RB_Giving.Text = "Giving"
        Me.RB_Giving.UseVisualStyleBackColor = True
        '
        'DG_Product_Details
        '
        Me.DG_Product_Details.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.ColumnHeader
        Me.DG_Product_Details.BackgroundColor = System.Drawing.Color.White
        Me.DG_Product_Details.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DG_Product_Details.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG_Product_Details.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewButtonColumn1})
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle9.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DG_Product_Details.DefaultCellStyle = DataGridViewCellStyle9
        Me.DG_Product_Details.Location = New System.Drawing.Point(5, 74)
        Me.DG_Product_Details.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.DG_Product_Details.Name = "DG_Product_Details"
        Me.DG_Product_Details.RowHeadersVisible = False
        Me.DG_Product_Details.RowHeadersWidth = 51
        Me.DG_Product_Details.RowTemplate.Height = 40
        Me.DG_Product_Details.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DG_Product_Details.Size = New System.Drawing.Size(1323, 590)
        Me.DG_Product_Details.TabIndex = 1863
        '
        'DataGridViewButtonColumn1
        '
        Me.DataGridViewButtonColumn1.Frozen = True
        Me.DataGridViewButtonColumn1.HeaderText = "VIEW"
        Me.DataGridViewButtonColumn1.MinimumWidth = 6
        Me.DataGridViewButtonColumn1.Name = "DataGridViewButtonColumn1"
        Me.DataGridViewButtonColumn1.Text = "VIEW"
        Me.DataGridViewButtonColumn1.UseColumnTextForButtonValue = True
        Me.DataGridViewButtonColumn1.Width = 48
        '
        'P_Details
        '
        Me.P_Details.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.P_Details.Controls.Add(Me.B_Lookup_Item)
        Me.P_Details.Controls.Add(Me.Label10)
        Me.P_Details.Controls.Add(Me.Label9)
        Me.P_Details.Controls.Add(Me.T_Client_Notes)
        Me.P_Details.Controls.Add(Me.Label6)
        Me.P_Details.Controls.Add(Me.T_Notes)
        Me.P_Details.Controls.Add(Me.Label5)
        Me.P_Details.Controls.Add(Me.B_Start_Order)
        Me.P_Details.Controls.Add(Me.T_Description)
        Me.P_Details.Controls.Add(Me.Label1)
        Me.P_Details.Controls.Add(Me.B_Capture_Image)
        Me.P_Details.Controls.Add(Me.Label3)
        Me.P_Details.Controls.Add(Me.B_Upload)
        Me.P_Details.Controls.Add(Me.T_QTY)
        Me.P_Details.Controls.Add(Me.PB_Gallery1)
        Me.P_Details.Controls.Add(Me.Label12)
        Me.P_Details.Controls.Add(Me.T_Ref_Number)
        Me.P_Details.Enabled = False
        Me.P_Details.Location = New System.Drawing.Point(19, 28)
        Me.P_Details.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.P_Details.Name = "P_Details"
        Me.P_Details.Size = New System.Drawing.Size(1322, 184)
        Me.P_Details.TabIndex = 602
        '
        'B_Lookup_Item
        '
        Me.B_Lookup_Item.BackColor = System.Drawing.Color.Gray
        Me.B_Lookup_Item.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Lookup_Item.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.B_Lookup_Item.FlatAppearance.BorderSize = 0
        Me.B_Lookup_Item.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Lookup_Item.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Lookup_Item.ForeColor = System.Drawing.Color.White
        Me.B_Lookup_Item.Location = New System.Drawing.Point(594, 17)
        Me.B_Lookup_Item.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.B_Lookup_Item.Name = "B_Lookup_Item"
        Me.B_Lookup_Item.Size = New System.Drawing.Size(105, 61)
        Me.B_Lookup_Item.TabIndex = 18655
        Me.B_Lookup_Item.Text = "Lookup Item"
        Me.B_Lookup_Item.UseVisualStyleBackColor = True
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(8, 133)
        Me.Label10.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(52, 20)
        Me.Label10.TabIndex = 18661
        Me.Label10.Text = "Client"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(13, 83)
        Me.Label9.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(52, 20)
        Me.Label9.TabIndex = 18660
        Me.Label9.Text = "Order"
        '
        'T_Client_Notes
        '
        Me.T_Client_Notes.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Client_Notes.ForeColor = System.Drawing.Color.Black
        Me.T_Client_Notes.Location = New System.Drawing.Point(81, 137)
        Me.T_Client_Notes.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Client_Notes.Multiline = True
        Me.T_Client_Notes.Name = "T_Client_Notes"
        Me.T_Client_Notes.Size = New System.Drawing.Size(502, 40)
        Me.T_Client_Notes.TabIndex = 18658
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(8, 153)
        Me.Label6.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(53, 20)
        Me.Label6.TabIndex = 18659
        Me.Label6.Text = "Notes"
        '
        'T_Notes
        '
        Me.T_Notes.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Notes.ForeColor = System.Drawing.Color.Black
        Me.T_Notes.Location = New System.Drawing.Point(81, 87)
        Me.T_Notes.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Notes.Multiline = True
        Me.T_Notes.Name = "T_Notes"
        Me.T_Notes.Size = New System.Drawing.Size(502, 40)
        Me.T_Notes.TabIndex = 18656
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(11, 103)
        Me.Label5.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(53, 20)
        Me.Label5.TabIndex = 18657
        Me.Label5.Text = "Notes"
        '
        'B_Start_Order
        '
        Me.B_Start_Order.BackColor = System.Drawing.Color.Gray
        Me.B_Start_Order.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Start_Order.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.B_Start_Order.FlatAppearance.BorderSize = 0
        Me.B_Start_Order.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Start_Order.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Start_Order.ForeColor = System.Drawing.Color.White
        Me.B_Start_Order.Location = New System.Drawing.Point(1125, 17)
        Me.B_Start_Order.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.B_Start_Order.Name = "B_Start_Order"
        Me.B_Start_Order.Size = New System.Drawing.Size(168, 53)
        Me.B_Start_Order.TabIndex = 18653
        Me.B_Start_Order.Text = "Start Order"
        Me.B_Start_Order.UseVisualStyleBackColor = True
        '
        'T_Description
        '
        Me.T_Description.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Description.ForeColor = System.Drawing.Color.Black
        Me.T_Description.Location = New System.Drawing.Point(165, 39)
        Me.T_Description.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Description.Name = "T_Description"
        Me.T_Description.Size = New System.Drawing.Size(343, 26)
        Me.T_Description.TabIndex = 18642
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(161, 17)
        Me.Label1.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(143, 20)
        Me.Label1.TabIndex = 18643
        Me.Label1.Text = "Order Description"
        '
        'B_Capture_Image
        '
        Me.B_Capture_Image.BackColor = System.Drawing.Color.Gray
        Me.B_Capture_Image.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Capture_Image.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.B_Capture_Image.FlatAppearance.BorderSize = 0
        Me.B_Capture_Image.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Capture_Image.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Capture_Image.ForeColor = System.Drawing.Color.White
        Me.B_Capture_Image.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.B_Capture_Image.Location = New System.Drawing.Point(1003, 95)
        Me.B_Capture_Image.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.B_Capture_Image.Name = "B_Capture_Image"
        Me.B_Capture_Image.Size = New System.Drawing.Size(97, 78)
        Me.B_Capture_Image.TabIndex = 18641
        Me.B_Capture_Image.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(16, 9)
        Me.Label3.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(45, 20)
        Me.Label3.TabIndex = 536
        Me.Label3.Text = "MO#"
        '
        'B_Upload
        '
        Me.B_Upload.BackColor = System.Drawing.Color.Gray
        Me.B_Upload.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Upload.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.B_Upload.FlatAppearance.BorderSize = 0
        Me.B_Upload.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Upload.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Upload.ForeColor = System.Drawing.Color.White
        Me.B_Upload.Location = New System.Drawing.Point(1007, 9)
        Me.B_Upload.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.B_Upload.Name = "B_Upload"
        Me.B_Upload.Size = New System.Drawing.Size(93, 86)
        Me.B_Upload.TabIndex = 18640
        Me.B_Upload.UseVisualStyleBackColor = True
        '
        'T_QTY
        '
        Me.T_QTY.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_QTY.ForeColor = System.Drawing.Color.Black
        Me.T_QTY.Location = New System.Drawing.Point(535, 39)
        Me.T_QTY.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_QTY.Name = "T_QTY"
        Me.T_QTY.Size = New System.Drawing.Size(49, 26)
        Me.T_QTY.TabIndex = 4
        Me.T_QTY.Visible = False
        '
        'PB_Gallery1
        '
        Me.PB_Gallery1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PB_Gallery1.Location = New System.Drawing.Point(709, 13)
        Me.PB_Gallery1.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.PB_Gallery1.Name = "PB_Gallery1"
        Me.PB_Gallery1.Size = New System.Drawing.Size(253, 160)
        Me.PB_Gallery1.TabIndex = 1861
        Me.PB_Gallery1.TabStop = False
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(541, 16)
        Me.Label12.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(35, 20)
        Me.Label12.TabIndex = 590
        Me.Label12.Text = "Qty"
        Me.Label12.Visible = False
        '
        'T_Ref_Number
        '
        Me.T_Ref_Number.Enabled = False
        Me.T_Ref_Number.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Ref_Number.ForeColor = System.Drawing.Color.Black
        Me.T_Ref_Number.Location = New System.Drawing.Point(5, 35)
        Me.T_Ref_Number.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Ref_Number.Name = "T_Ref_Number"
        Me.T_Ref_Number.Size = New System.Drawing.Size(137, 26)
        Me.T_Ref_Number.TabIndex = 2
        '
        'B_Finish_Order
        '
        Me.B_Finish_Order.BackColor = System.Drawing.Color.Gray
        Me.B_Finish_Order.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Finish_Order.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.B_Finish_Order.FlatAppearance.BorderSize = 0
        Me.B_Finish_Order.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Finish_Order.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Finish_Order.ForeColor = System.Drawing.Color.White
        Me.B_Finish_Order.Location = New System.Drawing.Point(1376, 47)
        Me.B_Finish_Order.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.B_Finish_Order.Name = "B_Finish_Order"
        Me.B_Finish_Order.Size = New System.Drawing.Size(168, 53)
        Me.B_Finish_Order.TabIndex = 18654
        Me.B_Finish_Order.Text = "Finish Order"
        Me.B_Finish_Order.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(667, 14)
        Me.Label8.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(307, 36)
        Me.Label8.TabIndex = 1870
        Me.Label8.Text = "Manufacturing Order"
        '
        'DG_Temp
        '
        Me.DG_Temp.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG_Temp.Location = New System.Drawing.Point(1131, 17)
        Me.DG_Temp.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.DG_Temp.Name = "DG_Temp"
        Me.DG_Temp.RowHeadersWidth = 51
        Me.DG_Temp.Size = New System.Drawing.Size(35, 32)
        Me.DG_Temp.TabIndex = 1871
        Me.DG_Temp.Visible = False
        '
        'Frm_Operations_Manufacturing
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1924, 1052)
        Me.Controls.Add(Me.DG_Temp)
        Me.Controls.Add(Me.TC_Manufacturing)
        Me.Controls.Add(Me.Label8)
        Me.Margin = New System.Windows.Forms.Padding(5, 2, 5, 2)
        Me.Name = "Frm_Operations_Manufacturing"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Operations Manufacturing"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.DG_Products, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TP_Summary.ResumeLayout(False)
        Me.TP_Summary.PerformLayout()
        Me.TC_Manufacturing.ResumeLayout(False)
        Me.TP_Details.ResumeLayout(False)
        Me.P_Product.ResumeLayout(False)
        Me.P_Product.PerformLayout()
        CType(Me.DG_Product_Details, System.ComponentModel.ISupportInitialize).EndInit()
        Me.P_Details.ResumeLayout(False)
        Me.P_Details.PerformLayout()
        CType(Me.PB_Gallery1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DG_Temp, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents DG_Products As DataGridView
    Friend WithEvents Column1 As DataGridViewButtonColumn
    Friend WithEvents TP_Summary As TabPage
    Friend WithEvents B_Close1 As Button
    Friend WithEvents B_Search As Button
    Friend WithEvents B_New As Button
    Friend WithEvents Label7 As Label
    Friend WithEvents TC_Manufacturing As TabControl
    Friend WithEvents TP_Details As TabPage
    Friend WithEvents B_Delete As Button
    Friend WithEvents P_Product As Panel
    Friend WithEvents DG_Product_Details As DataGridView
    Friend WithEvents P_Details As Panel
    Friend WithEvents B_Capture_Image As Button
    Friend WithEvents B_Upload As Button
    Friend WithEvents PB_Gallery1 As PictureBox
    Friend WithEvents T_Ref_Number As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents T_QTY As TextBox
    Friend WithEvents Label12 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents B_Open_Form As Button
    Friend WithEvents RB_Receiving As RadioButton
    Friend WithEvents RB_Giving As RadioButton
    Friend WithEvents B_Start_Order As Button
    Friend WithEvents T_Description As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents T_Order_Description As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents DG_Temp As DataGridView
    Friend WithEvents B_Finish_Order As Button
    Friend WithEvents Label4 As Label
    Friend WithEvents CB_Worker_Details As ComboBox
    Friend WithEvents T_Notes As TextBox
    Friend WithEvents Label5 As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents T_Client_Notes As TextBox
    Friend WithEvents Label6 As Label
    Friend WithEvents B_Lookup_Item As Button
    Friend WithEvents Label10 As Label
    Friend WithEvents Button1 As Button
    Friend WithEvents DataGridViewButtonColumn1 As DataGridViewButtonColumn
End Class
