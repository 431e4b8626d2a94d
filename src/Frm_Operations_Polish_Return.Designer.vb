<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Operations_Polish_Return
    Inherits System.Windows.Forms.Form

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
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

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Operations_Polish_Return))
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.T_Subtotal = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.DataGridViewButtonColumn1 = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.T_Mobile = New System.Windows.Forms.TextBox()
        Me.T_Item_Qty = New System.Windows.Forms.TextBox()
        Me.T_S_ID = New System.Windows.Forms.TextBox()
        Me.T_Return_Number = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.DG_Return_Details = New System.Windows.Forms.DataGridView()
        Me.Column1 = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.T_Invoice_Number = New System.Windows.Forms.TextBox()
        Me.T_Credit = New System.Windows.Forms.TextBox()
        Me.T_Reg = New System.Windows.Forms.TextBox()
        Me.T_Client = New System.Windows.Forms.TextBox()
        Me.T_Discount = New System.Windows.Forms.TextBox()
        Me.T_Access_Right = New System.Windows.Forms.TextBox()
        Me.B_Save_Close = New System.Windows.Forms.Button()
        Me.T_Balance_After = New System.Windows.Forms.TextBox()
        Me.T_Balance_Before = New System.Windows.Forms.TextBox()
        Me.T_Total = New System.Windows.Forms.TextBox()
        Me.T_Invoice_Number2 = New System.Windows.Forms.TextBox()
        Me.T_Account = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.T_Entry_D = New System.Windows.Forms.TextBox()
        Me.T_Entry_Date = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.T_C_ID = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.T_BC = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.T_Final_Price = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.T_Total_Price = New System.Windows.Forms.TextBox()
        Me.T_Price = New System.Windows.Forms.TextBox()
        Me.T_Invoice_Text = New System.Windows.Forms.TextBox()
        Me.T_Address = New System.Windows.Forms.TextBox()
        Me.T_W_DESCRIPTION = New System.Windows.Forms.TextBox()
        Me.DG_Buffer = New System.Windows.Forms.DataGridView()
        Me.P_TOTAL = New System.Windows.Forms.Panel()
        Me.T_Total_TAX = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.T_Total_TTC = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.T_ID = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.T_QTY = New System.Windows.Forms.TextBox()
        Me.DG_Temp = New System.Windows.Forms.DataGridView()
        Me.DG_DROP = New System.Windows.Forms.DataGridView()
        Me.BP_CLOSE = New System.Windows.Forms.Button()
        CType(Me.DG_Return_Details, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DG_Buffer, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.P_TOTAL.SuspendLayout()
        CType(Me.DG_Temp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DG_DROP, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(11, 106)
        Me.Label10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(74, 20)
        Me.Label10.TabIndex = 293
        Me.Label10.Text = "Total HT"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(11, 62)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(76, 20)
        Me.Label9.TabIndex = 291
        Me.Label9.Text = "Discount"
        '
        'T_Subtotal
        '
        Me.T_Subtotal.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Subtotal.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Subtotal.ForeColor = System.Drawing.Color.Black
        Me.T_Subtotal.Location = New System.Drawing.Point(89, 18)
        Me.T_Subtotal.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.T_Subtotal.Name = "T_Subtotal"
        Me.T_Subtotal.Size = New System.Drawing.Size(143, 26)
        Me.T_Subtotal.TabIndex = 290
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(11, 21)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(70, 20)
        Me.Label7.TabIndex = 289
        Me.Label7.Text = "Subtotal"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(43, 12)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(47, 20)
        Me.Label8.TabIndex = 1936
        Me.Label8.Text = "QTY "
        '
        'DataGridViewButtonColumn1
        '
        Me.DataGridViewButtonColumn1.HeaderText = ""
        Me.DataGridViewButtonColumn1.MinimumWidth = 6
        Me.DataGridViewButtonColumn1.Name = "DataGridViewButtonColumn1"
        Me.DataGridViewButtonColumn1.Text = "RETURN ITEM"
        Me.DataGridViewButtonColumn1.UseColumnTextForButtonValue = True
        Me.DataGridViewButtonColumn1.Width = 25
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label23.Location = New System.Drawing.Point(800, 9)
        Me.Label23.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(84, 29)
        Me.Label23.TabIndex = 351
        Me.Label23.Text = "Credit"
        Me.Label23.Visible = False
        '
        'T_Mobile
        '
        Me.T_Mobile.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Mobile.Location = New System.Drawing.Point(713, 676)
        Me.T_Mobile.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.T_Mobile.Name = "T_Mobile"
        Me.T_Mobile.Size = New System.Drawing.Size(44, 34)
        Me.T_Mobile.TabIndex = 1931
        Me.T_Mobile.Visible = False
        '
        'T_Item_Qty
        '
        Me.T_Item_Qty.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Item_Qty.Location = New System.Drawing.Point(33, 32)
        Me.T_Item_Qty.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.T_Item_Qty.Name = "T_Item_Qty"
        Me.T_Item_Qty.Size = New System.Drawing.Size(67, 26)
        Me.T_Item_Qty.TabIndex = 1937
        '
        'T_S_ID
        '
        Me.T_S_ID.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_S_ID.Location = New System.Drawing.Point(647, 589)
        Me.T_S_ID.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.T_S_ID.Name = "T_S_ID"
        Me.T_S_ID.Size = New System.Drawing.Size(44, 34)
        Me.T_S_ID.TabIndex = 1935
        Me.T_S_ID.Visible = False
        '
        'T_Return_Number
        '
        Me.T_Return_Number.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Return_Number.Location = New System.Drawing.Point(544, 11)
        Me.T_Return_Number.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.T_Return_Number.Name = "T_Return_Number"
        Me.T_Return_Number.Size = New System.Drawing.Size(44, 34)
        Me.T_Return_Number.TabIndex = 1934
        Me.T_Return_Number.Visible = False
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label22.Location = New System.Drawing.Point(800, 33)
        Me.Label22.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(117, 29)
        Me.Label22.TabIndex = 349
        Me.Label22.Text = "Invoice #"
        Me.Label22.Visible = False
        '
        'DG_Return_Details
        '
        Me.DG_Return_Details.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.ColumnHeader
        Me.DG_Return_Details.BackgroundColor = System.Drawing.Color.White
        Me.DG_Return_Details.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG_Return_Details.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1})
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle16.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle16.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle16.ForeColor = System.Drawing.Color.Coral
        DataGridViewCellStyle16.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle16.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle16.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DG_Return_Details.DefaultCellStyle = DataGridViewCellStyle16
        Me.DG_Return_Details.Location = New System.Drawing.Point(15, 383)
        Me.DG_Return_Details.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.DG_Return_Details.Name = "DG_Return_Details"
        Me.DG_Return_Details.RowHeadersVisible = False
        Me.DG_Return_Details.RowHeadersWidth = 51
        Me.DG_Return_Details.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DG_Return_Details.Size = New System.Drawing.Size(1323, 198)
        Me.DG_Return_Details.TabIndex = 1933
        '
        'Column1
        '
        Me.Column1.HeaderText = "Cancel Return"
        Me.Column1.MinimumWidth = 6
        Me.Column1.Name = "Column1"
        Me.Column1.Width = 104
        '
        'T_Invoice_Number
        '
        Me.T_Invoice_Number.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Invoice_Number.Location = New System.Drawing.Point(804, -10)
        Me.T_Invoice_Number.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.T_Invoice_Number.Name = "T_Invoice_Number"
        Me.T_Invoice_Number.Size = New System.Drawing.Size(44, 34)
        Me.T_Invoice_Number.TabIndex = 348
        Me.T_Invoice_Number.Visible = False
        '
        'T_Credit
        '
        Me.T_Credit.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Credit.Location = New System.Drawing.Point(863, -10)
        Me.T_Credit.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.T_Credit.Name = "T_Credit"
        Me.T_Credit.Size = New System.Drawing.Size(44, 34)
        Me.T_Credit.TabIndex = 350
        Me.T_Credit.Visible = False
        '
        'T_Reg
        '
        Me.T_Reg.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Reg.Location = New System.Drawing.Point(661, 687)
        Me.T_Reg.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.T_Reg.Name = "T_Reg"
        Me.T_Reg.Size = New System.Drawing.Size(44, 34)
        Me.T_Reg.TabIndex = 1930
        Me.T_Reg.Visible = False
        '
        'T_Client
        '
        Me.T_Client.BackColor = System.Drawing.Color.White
        Me.T_Client.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Client.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Client.ForeColor = System.Drawing.Color.Red
        Me.T_Client.Location = New System.Drawing.Point(661, 638)
        Me.T_Client.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.T_Client.Name = "T_Client"
        Me.T_Client.Size = New System.Drawing.Size(315, 26)
        Me.T_Client.TabIndex = 1929
        Me.T_Client.Text = "Select Client"
        Me.T_Client.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'T_Discount
        '
        Me.T_Discount.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Discount.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Discount.ForeColor = System.Drawing.Color.Black
        Me.T_Discount.Location = New System.Drawing.Point(89, 62)
        Me.T_Discount.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.T_Discount.Name = "T_Discount"
        Me.T_Discount.Size = New System.Drawing.Size(143, 26)
        Me.T_Discount.TabIndex = 292
        '
        'T_Access_Right
        '
        Me.T_Access_Right.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Access_Right.Location = New System.Drawing.Point(1267, 26)
        Me.T_Access_Right.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.T_Access_Right.Name = "T_Access_Right"
        Me.T_Access_Right.Size = New System.Drawing.Size(44, 34)
        Me.T_Access_Right.TabIndex = 1928
        Me.T_Access_Right.Visible = False
        '
        'B_Save_Close
        '
        Me.B_Save_Close.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Save_Close.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.B_Save_Close.FlatAppearance.BorderSize = 0
        Me.B_Save_Close.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Save_Close.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Save_Close.ForeColor = System.Drawing.Color.White
        Me.B_Save_Close.Location = New System.Drawing.Point(1004, 620)
        Me.B_Save_Close.BackColor = System.Drawing.Color.Gray
        Me.B_Save_Close.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.B_Save_Close.Name = "B_Save_Close"
        Me.B_Save_Close.Size = New System.Drawing.Size(177, 78)
        Me.B_Save_Close.TabIndex = 1910
        Me.B_Save_Close.Text = "Save && Print"
        Me.B_Save_Close.UseVisualStyleBackColor = True
        '
        'T_Balance_After
        '
        Me.T_Balance_After.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Balance_After.Location = New System.Drawing.Point(1064, 28)
        Me.T_Balance_After.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.T_Balance_After.Name = "T_Balance_After"
        Me.T_Balance_After.Size = New System.Drawing.Size(11, 34)
        Me.T_Balance_After.TabIndex = 1926
        Me.T_Balance_After.Visible = False
        '
        'T_Balance_Before
        '
        Me.T_Balance_Before.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Balance_Before.Location = New System.Drawing.Point(1076, 20)
        Me.T_Balance_Before.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.T_Balance_Before.Name = "T_Balance_Before"
        Me.T_Balance_Before.Size = New System.Drawing.Size(11, 34)
        Me.T_Balance_Before.TabIndex = 1925
        Me.T_Balance_Before.Visible = False
        '
        'T_Total
        '
        Me.T_Total.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Total.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Total.ForeColor = System.Drawing.Color.Black
        Me.T_Total.Location = New System.Drawing.Point(89, 103)
        Me.T_Total.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.T_Total.Name = "T_Total"
        Me.T_Total.Size = New System.Drawing.Size(143, 26)
        Me.T_Total.TabIndex = 294
        '
        'T_Invoice_Number2
        '
        Me.T_Invoice_Number2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Invoice_Number2.Location = New System.Drawing.Point(971, 0)
        Me.T_Invoice_Number2.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.T_Invoice_Number2.Name = "T_Invoice_Number2"
        Me.T_Invoice_Number2.Size = New System.Drawing.Size(44, 34)
        Me.T_Invoice_Number2.TabIndex = 378
        Me.T_Invoice_Number2.Visible = False
        '
        'T_Account
        '
        Me.T_Account.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Account.Location = New System.Drawing.Point(1004, 14)
        Me.T_Account.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.T_Account.Name = "T_Account"
        Me.T_Account.Size = New System.Drawing.Size(44, 34)
        Me.T_Account.TabIndex = 1923
        Me.T_Account.Visible = False
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label19.Location = New System.Drawing.Point(749, 17)
        Me.Label19.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(104, 29)
        Me.Label19.TabIndex = 1922
        Me.Label19.Text = "Entry_D"
        Me.Label19.Visible = False
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label18.Location = New System.Drawing.Point(857, 26)
        Me.Label18.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(140, 29)
        Me.Label18.TabIndex = 1920
        Me.Label18.Text = "Entry_Date"
        Me.Label18.Visible = False
        '
        'T_Entry_D
        '
        Me.T_Entry_D.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Entry_D.Location = New System.Drawing.Point(884, 14)
        Me.T_Entry_D.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.T_Entry_D.Name = "T_Entry_D"
        Me.T_Entry_D.Size = New System.Drawing.Size(11, 34)
        Me.T_Entry_D.TabIndex = 1921
        Me.T_Entry_D.Visible = False
        '
        'T_Entry_Date
        '
        Me.T_Entry_Date.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Entry_Date.Location = New System.Drawing.Point(1024, 22)
        Me.T_Entry_Date.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.T_Entry_Date.Name = "T_Entry_Date"
        Me.T_Entry_Date.Size = New System.Drawing.Size(11, 34)
        Me.T_Entry_Date.TabIndex = 1919
        Me.T_Entry_Date.Visible = False
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label17.Location = New System.Drawing.Point(953, 11)
        Me.Label17.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(120, 29)
        Me.Label17.TabIndex = 1918
        Me.Label17.Text = "Client_ID"
        Me.Label17.Visible = False
        '
        'T_C_ID
        '
        Me.T_C_ID.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_C_ID.Location = New System.Drawing.Point(663, 18)
        Me.T_C_ID.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.T_C_ID.Name = "T_C_ID"
        Me.T_C_ID.Size = New System.Drawing.Size(11, 34)
        Me.T_C_ID.TabIndex = 1917
        Me.T_C_ID.Visible = False
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label16.Location = New System.Drawing.Point(748, 18)
        Me.Label16.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(48, 29)
        Me.Label16.TabIndex = 1916
        Me.Label16.Text = "BC"
        Me.Label16.Visible = False
        '
        'T_BC
        '
        Me.T_BC.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_BC.Location = New System.Drawing.Point(816, 20)
        Me.T_BC.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.T_BC.Name = "T_BC"
        Me.T_BC.Size = New System.Drawing.Size(11, 34)
        Me.T_BC.TabIndex = 1915
        Me.T_BC.Visible = False
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label14.Location = New System.Drawing.Point(672, 5)
        Me.Label14.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(139, 29)
        Me.Label14.TabIndex = 1914
        Me.Label14.Text = "Final Price"
        Me.Label14.Visible = False
        '
        'T_Final_Price
        '
        Me.T_Final_Price.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Final_Price.Location = New System.Drawing.Point(740, 32)
        Me.T_Final_Price.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.T_Final_Price.Name = "T_Final_Price"
        Me.T_Final_Price.Size = New System.Drawing.Size(11, 34)
        Me.T_Final_Price.TabIndex = 1913
        Me.T_Final_Price.Visible = False
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label13.Location = New System.Drawing.Point(929, 11)
        Me.Label13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(141, 29)
        Me.Label13.TabIndex = 1912
        Me.Label13.Text = "Total Price"
        Me.Label13.Visible = False
        '
        'T_Total_Price
        '
        Me.T_Total_Price.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Total_Price.Location = New System.Drawing.Point(884, 12)
        Me.T_Total_Price.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.T_Total_Price.Name = "T_Total_Price"
        Me.T_Total_Price.Size = New System.Drawing.Size(44, 34)
        Me.T_Total_Price.TabIndex = 1911
        Me.T_Total_Price.Visible = False
        '
        'T_Price
        '
        Me.T_Price.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Price.Location = New System.Drawing.Point(789, 17)
        Me.T_Price.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.T_Price.Name = "T_Price"
        Me.T_Price.Size = New System.Drawing.Size(44, 34)
        Me.T_Price.TabIndex = 1909
        Me.T_Price.Visible = False
        '
        'T_Invoice_Text
        '
        Me.T_Invoice_Text.BackColor = System.Drawing.Color.ForestGreen
        Me.T_Invoice_Text.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.T_Invoice_Text.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Invoice_Text.ForeColor = System.Drawing.Color.White
        Me.T_Invoice_Text.Location = New System.Drawing.Point(913, 590)
        Me.T_Invoice_Text.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.T_Invoice_Text.Multiline = True
        Me.T_Invoice_Text.Name = "T_Invoice_Text"
        Me.T_Invoice_Text.Size = New System.Drawing.Size(73, 33)
        Me.T_Invoice_Text.TabIndex = 1924
        Me.T_Invoice_Text.Visible = False
        '
        'T_Address
        '
        Me.T_Address.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Address.Location = New System.Drawing.Point(789, 676)
        Me.T_Address.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.T_Address.Name = "T_Address"
        Me.T_Address.Size = New System.Drawing.Size(44, 34)
        Me.T_Address.TabIndex = 1932
        Me.T_Address.Visible = False
        '
        'T_W_DESCRIPTION
        '
        Me.T_W_DESCRIPTION.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_W_DESCRIPTION.Location = New System.Drawing.Point(1308, 599)
        Me.T_W_DESCRIPTION.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.T_W_DESCRIPTION.Name = "T_W_DESCRIPTION"
        Me.T_W_DESCRIPTION.Size = New System.Drawing.Size(44, 34)
        Me.T_W_DESCRIPTION.TabIndex = 1927
        Me.T_W_DESCRIPTION.Visible = False
        '
        'DG_Buffer
        '
        Me.DG_Buffer.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.ColumnHeader
        Me.DG_Buffer.BackgroundColor = System.Drawing.Color.White
        Me.DG_Buffer.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG_Buffer.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewButtonColumn1})
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle17.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle17.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle17.ForeColor = System.Drawing.Color.Coral
        DataGridViewCellStyle17.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle17.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle17.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DG_Buffer.DefaultCellStyle = DataGridViewCellStyle17
        Me.DG_Buffer.Location = New System.Drawing.Point(15, 69)
        Me.DG_Buffer.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.DG_Buffer.Name = "DG_Buffer"
        Me.DG_Buffer.RowHeadersVisible = False
        Me.DG_Buffer.RowHeadersWidth = 51
        Me.DG_Buffer.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DG_Buffer.Size = New System.Drawing.Size(1323, 313)
        Me.DG_Buffer.TabIndex = 1906
        '
        'P_TOTAL
        '
        Me.P_TOTAL.Controls.Add(Me.T_Total_TAX)
        Me.P_TOTAL.Controls.Add(Me.Label3)
        Me.P_TOTAL.Controls.Add(Me.T_Total_TTC)
        Me.P_TOTAL.Controls.Add(Me.Label1)
        Me.P_TOTAL.Controls.Add(Me.T_Invoice_Number2)
        Me.P_TOTAL.Controls.Add(Me.T_Total)
        Me.P_TOTAL.Controls.Add(Me.Label10)
        Me.P_TOTAL.Controls.Add(Me.T_Discount)
        Me.P_TOTAL.Controls.Add(Me.Label9)
        Me.P_TOTAL.Controls.Add(Me.T_Subtotal)
        Me.P_TOTAL.Controls.Add(Me.Label7)
        Me.P_TOTAL.Controls.Add(Me.Label23)
        Me.P_TOTAL.Controls.Add(Me.Label22)
        Me.P_TOTAL.Controls.Add(Me.T_Invoice_Number)
        Me.P_TOTAL.Controls.Add(Me.T_Credit)
        Me.P_TOTAL.Location = New System.Drawing.Point(13, 590)
        Me.P_TOTAL.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.P_TOTAL.Name = "P_TOTAL"
        Me.P_TOTAL.Size = New System.Drawing.Size(608, 149)
        Me.P_TOTAL.TabIndex = 1907
        '
        'T_Total_TAX
        '
        Me.T_Total_TAX.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Total_TAX.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Total_TAX.ForeColor = System.Drawing.Color.Black
        Me.T_Total_TAX.Location = New System.Drawing.Point(408, 18)
        Me.T_Total_TAX.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.T_Total_TAX.Name = "T_Total_TAX"
        Me.T_Total_TAX.Size = New System.Drawing.Size(151, 26)
        Me.T_Total_TAX.TabIndex = 382
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(300, 21)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(78, 20)
        Me.Label3.TabIndex = 381
        Me.Label3.Text = "Total Tax"
        '
        'T_Total_TTC
        '
        Me.T_Total_TTC.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Total_TTC.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Total_TTC.ForeColor = System.Drawing.Color.Black
        Me.T_Total_TTC.Location = New System.Drawing.Point(408, 56)
        Me.T_Total_TTC.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.T_Total_TTC.Name = "T_Total_TTC"
        Me.T_Total_TTC.Size = New System.Drawing.Size(151, 26)
        Me.T_Total_TTC.TabIndex = 380
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(300, 59)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(83, 20)
        Me.Label1.TabIndex = 379
        Me.Label1.Text = "Total TTC"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(359, 82)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(38, 29)
        Me.Label5.TabIndex = 1905
        Me.Label5.Text = "ID"
        Me.Label5.Visible = False
        '
        'T_ID
        '
        Me.T_ID.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_ID.Location = New System.Drawing.Point(399, 82)
        Me.T_ID.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.T_ID.Name = "T_ID"
        Me.T_ID.Size = New System.Drawing.Size(44, 34)
        Me.T_ID.TabIndex = 1904
        Me.T_ID.Visible = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(996, 14)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(67, 29)
        Me.Label2.TabIndex = 1903
        Me.Label2.Text = "QTY"
        Me.Label2.Visible = False
        '
        'T_QTY
        '
        Me.T_QTY.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_QTY.Location = New System.Drawing.Point(1061, 17)
        Me.T_QTY.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.T_QTY.Name = "T_QTY"
        Me.T_QTY.Size = New System.Drawing.Size(44, 34)
        Me.T_QTY.TabIndex = 1902
        Me.T_QTY.Visible = False
        '
        'DG_Temp
        '
        Me.DG_Temp.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG_Temp.Location = New System.Drawing.Point(956, 17)
        Me.DG_Temp.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.DG_Temp.Name = "DG_Temp"
        Me.DG_Temp.RowHeadersWidth = 51
        Me.DG_Temp.Size = New System.Drawing.Size(44, 26)
        Me.DG_Temp.TabIndex = 1901
        Me.DG_Temp.Visible = False
        '
        'DG_DROP
        '
        Me.DG_DROP.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG_DROP.Location = New System.Drawing.Point(905, 17)
        Me.DG_DROP.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.DG_DROP.Name = "DG_DROP"
        Me.DG_DROP.RowHeadersWidth = 51
        Me.DG_DROP.Size = New System.Drawing.Size(44, 26)
        Me.DG_DROP.TabIndex = 1900
        Me.DG_DROP.Visible = False
        '
        'BP_CLOSE
        '
        Me.BP_CLOSE.BackgroundImage = CType(resources.GetObject("BP_CLOSE.BackgroundImage"), System.Drawing.Image)
        Me.BP_CLOSE.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.BP_CLOSE.FlatAppearance.BorderColor = System.Drawing.Color.WhiteSmoke
        Me.BP_CLOSE.FlatAppearance.BorderSize = 0
        Me.BP_CLOSE.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BP_CLOSE.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BP_CLOSE.ForeColor = System.Drawing.Color.White
        Me.BP_CLOSE.Location = New System.Drawing.Point(1215, 606)
        Me.BP_CLOSE.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.BP_CLOSE.Name = "BP_CLOSE"
        Me.BP_CLOSE.Size = New System.Drawing.Size(85, 66)
        Me.BP_CLOSE.TabIndex = 1908
        Me.BP_CLOSE.UseVisualStyleBackColor = True
        '
        'Frm_Operations_Polish_Return
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1565, 750)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.T_Mobile)
        Me.Controls.Add(Me.T_Item_Qty)
        Me.Controls.Add(Me.T_S_ID)
        Me.Controls.Add(Me.T_Return_Number)
        Me.Controls.Add(Me.DG_Return_Details)
        Me.Controls.Add(Me.T_Reg)
        Me.Controls.Add(Me.T_Client)
        Me.Controls.Add(Me.T_Access_Right)
        Me.Controls.Add(Me.B_Save_Close)
        Me.Controls.Add(Me.T_Balance_After)
        Me.Controls.Add(Me.T_Balance_Before)
        Me.Controls.Add(Me.BP_CLOSE)
        Me.Controls.Add(Me.T_Account)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.T_Entry_D)
        Me.Controls.Add(Me.T_Entry_Date)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.T_C_ID)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.T_BC)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.T_Final_Price)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.T_Total_Price)
        Me.Controls.Add(Me.T_Price)
        Me.Controls.Add(Me.T_Invoice_Text)
        Me.Controls.Add(Me.T_Address)
        Me.Controls.Add(Me.T_W_DESCRIPTION)
        Me.Controls.Add(Me.DG_Buffer)
        Me.Controls.Add(Me.P_TOTAL)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.T_ID)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.T_QTY)
        Me.Controls.Add(Me.DG_Temp)
        Me.Controls.Add(Me.DG_DROP)
        Me.ForeColor = System.Drawing.Color.Coral
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.Name = "Frm_Operations_Polish_Return"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Operation Polish Return"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.DG_Return_Details, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DG_Buffer, System.ComponentModel.ISupportInitialize).EndInit()
        Me.P_TOTAL.ResumeLayout(False)
        Me.P_TOTAL.PerformLayout()
        CType(Me.DG_Temp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DG_DROP, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label10 As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents T_Subtotal As TextBox
    Friend WithEvents Label7 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents DataGridViewButtonColumn1 As DataGridViewButtonColumn
    Friend WithEvents Label23 As Label
    Friend WithEvents T_Mobile As TextBox
    Friend WithEvents T_Item_Qty As TextBox
    Friend WithEvents T_S_ID As TextBox
    Friend WithEvents T_Return_Number As TextBox
    Friend WithEvents Label22 As Label
    Friend WithEvents DG_Return_Details As DataGridView
    Friend WithEvents T_Invoice_Number As TextBox
    Friend WithEvents T_Credit As TextBox
    Friend WithEvents T_Reg As TextBox
    Friend WithEvents T_Client As TextBox
    Friend WithEvents T_Discount As TextBox
    Friend WithEvents T_Access_Right As TextBox
    Friend WithEvents B_Save_Close As Button
    Friend WithEvents T_Balance_After As TextBox
    Friend WithEvents T_Balance_Before As TextBox
    Friend WithEvents BP_CLOSE As Button
    Friend WithEvents T_Total As TextBox
    Friend WithEvents T_Invoice_Number2 As TextBox
    Friend WithEvents T_Account As TextBox
    Friend WithEvents Label19 As Label
    Friend WithEvents Label18 As Label
    Friend WithEvents T_Entry_D As TextBox
    Friend WithEvents T_Entry_Date As TextBox
    Friend WithEvents Label17 As Label
    Friend WithEvents T_C_ID As TextBox
    Friend WithEvents Label16 As Label
    Friend WithEvents T_BC As TextBox
    Friend WithEvents Label14 As Label
    Friend WithEvents T_Final_Price As TextBox
    Friend WithEvents Label13 As Label
    Friend WithEvents T_Total_Price As TextBox
    Friend WithEvents T_Price As TextBox
    Friend WithEvents T_Invoice_Text As TextBox
    Friend WithEvents T_Address As TextBox
    Friend WithEvents T_W_DESCRIPTION As TextBox
    Friend WithEvents DG_Buffer As DataGridView
    Friend WithEvents P_TOTAL As Panel
    Friend WithEvents Label5 As Label
    Friend WithEvents T_ID As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents T_QTY As TextBox
    Friend WithEvents DG_Temp As DataGridView
    Friend WithEvents DG_DROP As DataGridView
    Friend WithEvents T_Total_TTC As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents T_Total_TAX As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents Column1 As DataGridViewButtonColumn
End Class
