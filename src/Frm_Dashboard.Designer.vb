<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Dashboard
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
        Me.DTP_From = New System.Windows.Forms.DateTimePicker()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.DTP_TO = New System.Windows.Forms.DateTimePicker()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.CB_Warehouse = New System.Windows.Forms.ComboBox()
        Me.B_Search = New System.Windows.Forms.Button()
        Me.L_Head_Sales = New System.Windows.Forms.Label()
        Me.L_Sales_Gross_Sales = New System.Windows.Forms.Label()
        Me.T_Sales_Gross_Sales = New System.Windows.Forms.TextBox()
        Me.L_Total_Returns = New System.Windows.Forms.Label()
        Me.T_Total_Returns = New System.Windows.Forms.TextBox()
        Me.L_Sales_After_Returns = New System.Windows.Forms.Label()
        Me.T_Sales_After_Returns = New System.Windows.Forms.TextBox()
        Me.L_Total_Cost = New System.Windows.Forms.Label()
        Me.T_Total_Cost = New System.Windows.Forms.TextBox()
        Me.L_Revenues = New System.Windows.Forms.Label()
        Me.T_Revenues = New System.Windows.Forms.TextBox()
        Me.L_Total_Sold_Gold_995 = New System.Windows.Forms.Label()
        Me.T_Total_Sold_Gold_995 = New System.Windows.Forms.TextBox()
        Me.L_Net_Revenue = New System.Windows.Forms.Label()
        Me.T_Net_Revenue = New System.Windows.Forms.TextBox()
        Me.L_Head_Receipts = New System.Windows.Forms.Label()
        Me.L_Total_USD_Cash = New System.Windows.Forms.Label()
        Me.T_Total_USD_Cash = New System.Windows.Forms.TextBox()
        Me.L_Total_LBP_Cash = New System.Windows.Forms.Label()
        Me.T_Total_LBP_Cash = New System.Windows.Forms.TextBox()
        Me.L_Total_USD_Visa = New System.Windows.Forms.Label()
        Me.T_Total_USD_Visa = New System.Windows.Forms.TextBox()
        Me.L_Total_LBP_Visa = New System.Windows.Forms.Label()
        Me.T_Total_LBP_Visa = New System.Windows.Forms.TextBox()
        Me.L_Total_USD_Cheques = New System.Windows.Forms.Label()
        Me.T_Total_USD_Cheques = New System.Windows.Forms.TextBox()
        Me.L_Total_LBP_Cheques = New System.Windows.Forms.Label()
        Me.T_Total_LBP_Cheques = New System.Windows.Forms.TextBox()
        Me.L_RV_Gold = New System.Windows.Forms.Label()
        Me.T_RV_Gold = New System.Windows.Forms.TextBox()
        Me.L_Head_Payments = New System.Windows.Forms.Label()
        Me.L_PMT_USD_Cash = New System.Windows.Forms.Label()
        Me.T_PMT_USD_Cash = New System.Windows.Forms.TextBox()
        Me.L_PMT_LBP_Cash = New System.Windows.Forms.Label()
        Me.T_PMT_LBP_Cash = New System.Windows.Forms.TextBox()
        Me.L_PMT_USD_Cheques = New System.Windows.Forms.Label()
        Me.T_PMT_USD_Cheques = New System.Windows.Forms.TextBox()
        Me.L_PMT_LBP_Cheques = New System.Windows.Forms.Label()
        Me.T_PMT_LBP_Cheques = New System.Windows.Forms.TextBox()
        Me.L_PMT_GOLD = New System.Windows.Forms.Label()
        Me.T_PMT_GOLD = New System.Windows.Forms.TextBox()
        Me.L_Client_PV = New System.Windows.Forms.Label()
        Me.DG_Client_PV = New System.Windows.Forms.DataGridView()
        Me.B_PandL = New System.Windows.Forms.Button()
        Me.B_Cash_Report = New System.Windows.Forms.Button()
        Me.B_Gold_Purchase = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        CType(Me.DG_Client_PV, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(20, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "From"
        Me.Label1.TabIndex = 0
        '
        'DTP_From
        '
        Me.DTP_From.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTP_From.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTP_From.Location = New System.Drawing.Point(20, 32)
        Me.DTP_From.Name = "DTP_From"
        Me.DTP_From.Size = New System.Drawing.Size(126, 22)
        Me.DTP_From.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(160, 12)
        Me.Label2.Name = "Label2"
        Me.Label2.Text = "To"
        Me.Label2.TabIndex = 2
        '
        'DTP_TO
        '
        Me.DTP_TO.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTP_TO.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTP_TO.Location = New System.Drawing.Point(160, 32)
        Me.DTP_TO.Name = "DTP_TO"
        Me.DTP_TO.Size = New System.Drawing.Size(126, 22)
        Me.DTP_TO.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(300, 12)
        Me.Label3.Name = "Label3"
        Me.Label3.Text = "Warehouse"
        Me.Label3.TabIndex = 4
        '
        'CB_Warehouse
        '
        Me.CB_Warehouse.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB_Warehouse.Location = New System.Drawing.Point(300, 32)
        Me.CB_Warehouse.Name = "CB_Warehouse"
        Me.CB_Warehouse.Size = New System.Drawing.Size(180, 24)
        Me.CB_Warehouse.TabIndex = 5
        '
        'B_Search
        '
        Me.B_Search.BackColor = System.Drawing.Color.Gray
        Me.B_Search.FlatAppearance.BorderSize = 0
        Me.B_Search.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Search.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Search.ForeColor = System.Drawing.Color.White
        Me.B_Search.Location = New System.Drawing.Point(500, 20)
        Me.B_Search.Name = "B_Search"
        Me.B_Search.Size = New System.Drawing.Size(119, 45)
        Me.B_Search.Text = "Search"
        Me.B_Search.TabIndex = 6
        '
        'L_Head_Sales
        '
        Me.L_Head_Sales.AutoSize = True
        Me.L_Head_Sales.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Head_Sales.Location = New System.Drawing.Point(20, 80)
        Me.L_Head_Sales.Name = "L_Head_Sales"
        Me.L_Head_Sales.Text = "Sales"
        Me.L_Head_Sales.TabIndex = 7
        '
        'L_Sales_Gross_Sales
        '
        Me.L_Sales_Gross_Sales.AutoSize = True
        Me.L_Sales_Gross_Sales.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Sales_Gross_Sales.Location = New System.Drawing.Point(20, 112)
        Me.L_Sales_Gross_Sales.Name = "L_Sales_Gross_Sales"
        Me.L_Sales_Gross_Sales.Text = "Gross Sales"
        Me.L_Sales_Gross_Sales.TabIndex = 8
        '
        'T_Sales_Gross_Sales
        '
        Me.T_Sales_Gross_Sales.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Sales_Gross_Sales.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Sales_Gross_Sales.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Sales_Gross_Sales.Location = New System.Drawing.Point(170, 110)
        Me.T_Sales_Gross_Sales.Name = "T_Sales_Gross_Sales"
        Me.T_Sales_Gross_Sales.Size = New System.Drawing.Size(140, 22)
        Me.T_Sales_Gross_Sales.ReadOnly = True
        Me.T_Sales_Gross_Sales.TabIndex = 9
        '
        'L_Total_Returns
        '
        Me.L_Total_Returns.AutoSize = True
        Me.L_Total_Returns.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Total_Returns.Location = New System.Drawing.Point(20, 144)
        Me.L_Total_Returns.Name = "L_Total_Returns"
        Me.L_Total_Returns.Text = "Returns"
        Me.L_Total_Returns.TabIndex = 10
        '
        'T_Total_Returns
        '
        Me.T_Total_Returns.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Total_Returns.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Total_Returns.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Total_Returns.Location = New System.Drawing.Point(170, 142)
        Me.T_Total_Returns.Name = "T_Total_Returns"
        Me.T_Total_Returns.Size = New System.Drawing.Size(140, 22)
        Me.T_Total_Returns.ReadOnly = True
        Me.T_Total_Returns.TabIndex = 11
        '
        'L_Sales_After_Returns
        '
        Me.L_Sales_After_Returns.AutoSize = True
        Me.L_Sales_After_Returns.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Sales_After_Returns.Location = New System.Drawing.Point(20, 176)
        Me.L_Sales_After_Returns.Name = "L_Sales_After_Returns"
        Me.L_Sales_After_Returns.Text = "Sales After Returns"
        Me.L_Sales_After_Returns.TabIndex = 12
        '
        'T_Sales_After_Returns
        '
        Me.T_Sales_After_Returns.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Sales_After_Returns.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Sales_After_Returns.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Sales_After_Returns.Location = New System.Drawing.Point(170, 174)
        Me.T_Sales_After_Returns.Name = "T_Sales_After_Returns"
        Me.T_Sales_After_Returns.Size = New System.Drawing.Size(140, 22)
        Me.T_Sales_After_Returns.ReadOnly = True
        Me.T_Sales_After_Returns.TabIndex = 13
        '
        'L_Total_Cost
        '
        Me.L_Total_Cost.AutoSize = True
        Me.L_Total_Cost.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Total_Cost.Location = New System.Drawing.Point(20, 208)
        Me.L_Total_Cost.Name = "L_Total_Cost"
        Me.L_Total_Cost.Text = "Cost Of Sales"
        Me.L_Total_Cost.TabIndex = 14
        '
        'T_Total_Cost
        '
        Me.T_Total_Cost.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Total_Cost.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Total_Cost.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Total_Cost.Location = New System.Drawing.Point(170, 206)
        Me.T_Total_Cost.Name = "T_Total_Cost"
        Me.T_Total_Cost.Size = New System.Drawing.Size(140, 22)
        Me.T_Total_Cost.ReadOnly = True
        Me.T_Total_Cost.TabIndex = 15
        '
        'L_Revenues
        '
        Me.L_Revenues.AutoSize = True
        Me.L_Revenues.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Revenues.Location = New System.Drawing.Point(20, 240)
        Me.L_Revenues.Name = "L_Revenues"
        Me.L_Revenues.Text = "Revenues"
        Me.L_Revenues.TabIndex = 16
        '
        'T_Revenues
        '
        Me.T_Revenues.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Revenues.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Revenues.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Revenues.Location = New System.Drawing.Point(170, 238)
        Me.T_Revenues.Name = "T_Revenues"
        Me.T_Revenues.Size = New System.Drawing.Size(140, 22)
        Me.T_Revenues.ReadOnly = True
        Me.T_Revenues.TabIndex = 17
        '
        'L_Total_Sold_Gold_995
        '
        Me.L_Total_Sold_Gold_995.AutoSize = True
        Me.L_Total_Sold_Gold_995.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Total_Sold_Gold_995.Location = New System.Drawing.Point(20, 272)
        Me.L_Total_Sold_Gold_995.Name = "L_Total_Sold_Gold_995"
        Me.L_Total_Sold_Gold_995.Text = "Gold Sold (995)"
        Me.L_Total_Sold_Gold_995.TabIndex = 18
        '
        'T_Total_Sold_Gold_995
        '
        Me.T_Total_Sold_Gold_995.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Total_Sold_Gold_995.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Total_Sold_Gold_995.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Total_Sold_Gold_995.Location = New System.Drawing.Point(170, 270)
        Me.T_Total_Sold_Gold_995.Name = "T_Total_Sold_Gold_995"
        Me.T_Total_Sold_Gold_995.Size = New System.Drawing.Size(140, 22)
        Me.T_Total_Sold_Gold_995.ReadOnly = True
        Me.T_Total_Sold_Gold_995.TabIndex = 19
        '
        'L_Net_Revenue
        '
        Me.L_Net_Revenue.AutoSize = True
        Me.L_Net_Revenue.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Net_Revenue.Location = New System.Drawing.Point(20, 304)
        Me.L_Net_Revenue.Name = "L_Net_Revenue"
        Me.L_Net_Revenue.Text = "Net Revenue"
        Me.L_Net_Revenue.TabIndex = 20
        '
        'T_Net_Revenue
        '
        Me.T_Net_Revenue.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Net_Revenue.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Net_Revenue.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Net_Revenue.Location = New System.Drawing.Point(170, 302)
        Me.T_Net_Revenue.Name = "T_Net_Revenue"
        Me.T_Net_Revenue.Size = New System.Drawing.Size(140, 22)
        Me.T_Net_Revenue.ReadOnly = True
        Me.T_Net_Revenue.TabIndex = 21
        '
        'L_Head_Receipts
        '
        Me.L_Head_Receipts.AutoSize = True
        Me.L_Head_Receipts.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Head_Receipts.Location = New System.Drawing.Point(340, 80)
        Me.L_Head_Receipts.Name = "L_Head_Receipts"
        Me.L_Head_Receipts.Text = "Receipts"
        Me.L_Head_Receipts.TabIndex = 22
        '
        'L_Total_USD_Cash
        '
        Me.L_Total_USD_Cash.AutoSize = True
        Me.L_Total_USD_Cash.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Total_USD_Cash.Location = New System.Drawing.Point(340, 112)
        Me.L_Total_USD_Cash.Name = "L_Total_USD_Cash"
        Me.L_Total_USD_Cash.Text = "Cash Main"
        Me.L_Total_USD_Cash.TabIndex = 23
        '
        'T_Total_USD_Cash
        '
        Me.T_Total_USD_Cash.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Total_USD_Cash.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Total_USD_Cash.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Total_USD_Cash.Location = New System.Drawing.Point(490, 110)
        Me.T_Total_USD_Cash.Name = "T_Total_USD_Cash"
        Me.T_Total_USD_Cash.Size = New System.Drawing.Size(140, 22)
        Me.T_Total_USD_Cash.ReadOnly = True
        Me.T_Total_USD_Cash.TabIndex = 24
        '
        'L_Total_LBP_Cash
        '
        Me.L_Total_LBP_Cash.AutoSize = True
        Me.L_Total_LBP_Cash.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Total_LBP_Cash.Location = New System.Drawing.Point(340, 144)
        Me.L_Total_LBP_Cash.Name = "L_Total_LBP_Cash"
        Me.L_Total_LBP_Cash.Text = "Cash Secondary"
        Me.L_Total_LBP_Cash.TabIndex = 25
        '
        'T_Total_LBP_Cash
        '
        Me.T_Total_LBP_Cash.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Total_LBP_Cash.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Total_LBP_Cash.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Total_LBP_Cash.Location = New System.Drawing.Point(490, 142)
        Me.T_Total_LBP_Cash.Name = "T_Total_LBP_Cash"
        Me.T_Total_LBP_Cash.Size = New System.Drawing.Size(140, 22)
        Me.T_Total_LBP_Cash.ReadOnly = True
        Me.T_Total_LBP_Cash.TabIndex = 26
        '
        'L_Total_USD_Visa
        '
        Me.L_Total_USD_Visa.AutoSize = True
        Me.L_Total_USD_Visa.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Total_USD_Visa.Location = New System.Drawing.Point(340, 176)
        Me.L_Total_USD_Visa.Name = "L_Total_USD_Visa"
        Me.L_Total_USD_Visa.Text = "Card Main"
        Me.L_Total_USD_Visa.TabIndex = 27
        '
        'T_Total_USD_Visa
        '
        Me.T_Total_USD_Visa.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Total_USD_Visa.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Total_USD_Visa.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Total_USD_Visa.Location = New System.Drawing.Point(490, 174)
        Me.T_Total_USD_Visa.Name = "T_Total_USD_Visa"
        Me.T_Total_USD_Visa.Size = New System.Drawing.Size(140, 22)
        Me.T_Total_USD_Visa.ReadOnly = True
        Me.T_Total_USD_Visa.TabIndex = 28
        '
        'L_Total_LBP_Visa
        '
        Me.L_Total_LBP_Visa.AutoSize = True
        Me.L_Total_LBP_Visa.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Total_LBP_Visa.Location = New System.Drawing.Point(340, 208)
        Me.L_Total_LBP_Visa.Name = "L_Total_LBP_Visa"
        Me.L_Total_LBP_Visa.Text = "Card Secondary"
        Me.L_Total_LBP_Visa.TabIndex = 29
        '
        'T_Total_LBP_Visa
        '
        Me.T_Total_LBP_Visa.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Total_LBP_Visa.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Total_LBP_Visa.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Total_LBP_Visa.Location = New System.Drawing.Point(490, 206)
        Me.T_Total_LBP_Visa.Name = "T_Total_LBP_Visa"
        Me.T_Total_LBP_Visa.Size = New System.Drawing.Size(140, 22)
        Me.T_Total_LBP_Visa.ReadOnly = True
        Me.T_Total_LBP_Visa.TabIndex = 30
        '
        'L_Total_USD_Cheques
        '
        Me.L_Total_USD_Cheques.AutoSize = True
        Me.L_Total_USD_Cheques.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Total_USD_Cheques.Location = New System.Drawing.Point(340, 240)
        Me.L_Total_USD_Cheques.Name = "L_Total_USD_Cheques"
        Me.L_Total_USD_Cheques.Text = "Cheques Main"
        Me.L_Total_USD_Cheques.TabIndex = 31
        '
        'T_Total_USD_Cheques
        '
        Me.T_Total_USD_Cheques.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Total_USD_Cheques.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Total_USD_Cheques.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Total_USD_Cheques.Location = New System.Drawing.Point(490, 238)
        Me.T_Total_USD_Cheques.Name = "T_Total_USD_Cheques"
        Me.T_Total_USD_Cheques.Size = New System.Drawing.Size(140, 22)
        Me.T_Total_USD_Cheques.ReadOnly = True
        Me.T_Total_USD_Cheques.TabIndex = 32
        '
        'L_Total_LBP_Cheques
        '
        Me.L_Total_LBP_Cheques.AutoSize = True
        Me.L_Total_LBP_Cheques.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Total_LBP_Cheques.Location = New System.Drawing.Point(340, 272)
        Me.L_Total_LBP_Cheques.Name = "L_Total_LBP_Cheques"
        Me.L_Total_LBP_Cheques.Text = "Cheques Secondary"
        Me.L_Total_LBP_Cheques.TabIndex = 33
        '
        'T_Total_LBP_Cheques
        '
        Me.T_Total_LBP_Cheques.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Total_LBP_Cheques.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Total_LBP_Cheques.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Total_LBP_Cheques.Location = New System.Drawing.Point(490, 270)
        Me.T_Total_LBP_Cheques.Name = "T_Total_LBP_Cheques"
        Me.T_Total_LBP_Cheques.Size = New System.Drawing.Size(140, 22)
        Me.T_Total_LBP_Cheques.ReadOnly = True
        Me.T_Total_LBP_Cheques.TabIndex = 34
        '
        'L_RV_Gold
        '
        Me.L_RV_Gold.AutoSize = True
        Me.L_RV_Gold.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_RV_Gold.Location = New System.Drawing.Point(340, 304)
        Me.L_RV_Gold.Name = "L_RV_Gold"
        Me.L_RV_Gold.Text = "Gold Received"
        Me.L_RV_Gold.TabIndex = 35
        '
        'T_RV_Gold
        '
        Me.T_RV_Gold.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_RV_Gold.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_RV_Gold.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_RV_Gold.Location = New System.Drawing.Point(490, 302)
        Me.T_RV_Gold.Name = "T_RV_Gold"
        Me.T_RV_Gold.Size = New System.Drawing.Size(140, 22)
        Me.T_RV_Gold.ReadOnly = True
        Me.T_RV_Gold.TabIndex = 36
        '
        'L_Head_Payments
        '
        Me.L_Head_Payments.AutoSize = True
        Me.L_Head_Payments.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Head_Payments.Location = New System.Drawing.Point(660, 80)
        Me.L_Head_Payments.Name = "L_Head_Payments"
        Me.L_Head_Payments.Text = "Payments"
        Me.L_Head_Payments.TabIndex = 37
        '
        'L_PMT_USD_Cash
        '
        Me.L_PMT_USD_Cash.AutoSize = True
        Me.L_PMT_USD_Cash.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_PMT_USD_Cash.Location = New System.Drawing.Point(660, 112)
        Me.L_PMT_USD_Cash.Name = "L_PMT_USD_Cash"
        Me.L_PMT_USD_Cash.Text = "Cash Main"
        Me.L_PMT_USD_Cash.TabIndex = 38
        '
        'T_PMT_USD_Cash
        '
        Me.T_PMT_USD_Cash.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_PMT_USD_Cash.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_PMT_USD_Cash.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_PMT_USD_Cash.Location = New System.Drawing.Point(810, 110)
        Me.T_PMT_USD_Cash.Name = "T_PMT_USD_Cash"
        Me.T_PMT_USD_Cash.Size = New System.Drawing.Size(140, 22)
        Me.T_PMT_USD_Cash.ReadOnly = True
        Me.T_PMT_USD_Cash.TabIndex = 39
        '
        'L_PMT_LBP_Cash
        '
        Me.L_PMT_LBP_Cash.AutoSize = True
        Me.L_PMT_LBP_Cash.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_PMT_LBP_Cash.Location = New System.Drawing.Point(660, 144)
        Me.L_PMT_LBP_Cash.Name = "L_PMT_LBP_Cash"
        Me.L_PMT_LBP_Cash.Text = "Cash Secondary"
        Me.L_PMT_LBP_Cash.TabIndex = 40
        '
        'T_PMT_LBP_Cash
        '
        Me.T_PMT_LBP_Cash.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_PMT_LBP_Cash.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_PMT_LBP_Cash.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_PMT_LBP_Cash.Location = New System.Drawing.Point(810, 142)
        Me.T_PMT_LBP_Cash.Name = "T_PMT_LBP_Cash"
        Me.T_PMT_LBP_Cash.Size = New System.Drawing.Size(140, 22)
        Me.T_PMT_LBP_Cash.ReadOnly = True
        Me.T_PMT_LBP_Cash.TabIndex = 41
        '
        'L_PMT_USD_Cheques
        '
        Me.L_PMT_USD_Cheques.AutoSize = True
        Me.L_PMT_USD_Cheques.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_PMT_USD_Cheques.Location = New System.Drawing.Point(660, 176)
        Me.L_PMT_USD_Cheques.Name = "L_PMT_USD_Cheques"
        Me.L_PMT_USD_Cheques.Text = "Cheques Main"
        Me.L_PMT_USD_Cheques.TabIndex = 42
        '
        'T_PMT_USD_Cheques
        '
        Me.T_PMT_USD_Cheques.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_PMT_USD_Cheques.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_PMT_USD_Cheques.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_PMT_USD_Cheques.Location = New System.Drawing.Point(810, 174)
        Me.T_PMT_USD_Cheques.Name = "T_PMT_USD_Cheques"
        Me.T_PMT_USD_Cheques.Size = New System.Drawing.Size(140, 22)
        Me.T_PMT_USD_Cheques.ReadOnly = True
        Me.T_PMT_USD_Cheques.TabIndex = 43
        '
        'L_PMT_LBP_Cheques
        '
        Me.L_PMT_LBP_Cheques.AutoSize = True
        Me.L_PMT_LBP_Cheques.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_PMT_LBP_Cheques.Location = New System.Drawing.Point(660, 208)
        Me.L_PMT_LBP_Cheques.Name = "L_PMT_LBP_Cheques"
        Me.L_PMT_LBP_Cheques.Text = "Cheques Secondary"
        Me.L_PMT_LBP_Cheques.TabIndex = 44
        '
        'T_PMT_LBP_Cheques
        '
        Me.T_PMT_LBP_Cheques.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_PMT_LBP_Cheques.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_PMT_LBP_Cheques.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_PMT_LBP_Cheques.Location = New System.Drawing.Point(810, 206)
        Me.T_PMT_LBP_Cheques.Name = "T_PMT_LBP_Cheques"
        Me.T_PMT_LBP_Cheques.Size = New System.Drawing.Size(140, 22)
        Me.T_PMT_LBP_Cheques.ReadOnly = True
        Me.T_PMT_LBP_Cheques.TabIndex = 45
        '
        'L_PMT_GOLD
        '
        Me.L_PMT_GOLD.AutoSize = True
        Me.L_PMT_GOLD.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_PMT_GOLD.Location = New System.Drawing.Point(660, 240)
        Me.L_PMT_GOLD.Name = "L_PMT_GOLD"
        Me.L_PMT_GOLD.Text = "Gold Paid"
        Me.L_PMT_GOLD.TabIndex = 46
        '
        'T_PMT_GOLD
        '
        Me.T_PMT_GOLD.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_PMT_GOLD.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_PMT_GOLD.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_PMT_GOLD.Location = New System.Drawing.Point(810, 238)
        Me.T_PMT_GOLD.Name = "T_PMT_GOLD"
        Me.T_PMT_GOLD.Size = New System.Drawing.Size(140, 22)
        Me.T_PMT_GOLD.ReadOnly = True
        Me.T_PMT_GOLD.TabIndex = 47
        '
        'L_Client_PV
        '
        Me.L_Client_PV.AutoSize = True
        Me.L_Client_PV.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Client_PV.Location = New System.Drawing.Point(20, 350)
        Me.L_Client_PV.Name = "L_Client_PV"
        Me.L_Client_PV.Text = "Client Payment Vouchers"
        Me.L_Client_PV.TabIndex = 48
        '
        'DG_Client_PV
        '
        Me.DG_Client_PV.AllowUserToAddRows = False
        Me.DG_Client_PV.BackgroundColor = System.Drawing.Color.White
        Me.DG_Client_PV.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG_Client_PV.ReadOnly = True
        Me.DG_Client_PV.RowHeadersVisible = False
        Me.DG_Client_PV.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DG_Client_PV.Location = New System.Drawing.Point(20, 372)
        Me.DG_Client_PV.Name = "DG_Client_PV"
        Me.DG_Client_PV.Size = New System.Drawing.Size(600, 150)
        Me.DG_Client_PV.TabIndex = 49
        '
        'B_PandL
        '
        Me.B_PandL.BackColor = System.Drawing.Color.Gray
        Me.B_PandL.FlatAppearance.BorderSize = 0
        Me.B_PandL.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_PandL.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_PandL.ForeColor = System.Drawing.Color.White
        Me.B_PandL.Location = New System.Drawing.Point(660, 372)
        Me.B_PandL.Name = "B_PandL"
        Me.B_PandL.Size = New System.Drawing.Size(150, 45)
        Me.B_PandL.Text = "P and L Report"
        Me.B_PandL.TabIndex = 50
        '
        'B_Cash_Report
        '
        Me.B_Cash_Report.BackColor = System.Drawing.Color.Gray
        Me.B_Cash_Report.FlatAppearance.BorderSize = 0
        Me.B_Cash_Report.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Cash_Report.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Cash_Report.ForeColor = System.Drawing.Color.White
        Me.B_Cash_Report.Location = New System.Drawing.Point(820, 372)
        Me.B_Cash_Report.Name = "B_Cash_Report"
        Me.B_Cash_Report.Size = New System.Drawing.Size(150, 45)
        Me.B_Cash_Report.Text = "Cash Report"
        Me.B_Cash_Report.TabIndex = 51
        '
        'B_Gold_Purchase
        '
        Me.B_Gold_Purchase.BackColor = System.Drawing.Color.Gray
        Me.B_Gold_Purchase.FlatAppearance.BorderSize = 0
        Me.B_Gold_Purchase.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Gold_Purchase.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Gold_Purchase.ForeColor = System.Drawing.Color.White
        Me.B_Gold_Purchase.Location = New System.Drawing.Point(660, 427)
        Me.B_Gold_Purchase.Name = "B_Gold_Purchase"
        Me.B_Gold_Purchase.Size = New System.Drawing.Size(150, 45)
        Me.B_Gold_Purchase.Text = "Gold Purchases"
        Me.B_Gold_Purchase.TabIndex = 52
        '
        'Button4
        '
        Me.Button4.BackColor = System.Drawing.Color.Gray
        Me.Button4.FlatAppearance.BorderSize = 0
        Me.Button4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button4.ForeColor = System.Drawing.Color.White
        Me.Button4.Location = New System.Drawing.Point(851, 477)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(119, 45)
        Me.Button4.Text = "Close"
        Me.Button4.TabIndex = 53
        '
        'Frm_Dashboard
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1000, 540)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.DTP_From)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.DTP_TO)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.CB_Warehouse)
        Me.Controls.Add(Me.B_Search)
        Me.Controls.Add(Me.L_Head_Sales)
        Me.Controls.Add(Me.L_Sales_Gross_Sales)
        Me.Controls.Add(Me.T_Sales_Gross_Sales)
        Me.Controls.Add(Me.L_Total_Returns)
        Me.Controls.Add(Me.T_Total_Returns)
        Me.Controls.Add(Me.L_Sales_After_Returns)
        Me.Controls.Add(Me.T_Sales_After_Returns)
        Me.Controls.Add(Me.L_Total_Cost)
        Me.Controls.Add(Me.T_Total_Cost)
        Me.Controls.Add(Me.L_Revenues)
        Me.Controls.Add(Me.T_Revenues)
        Me.Controls.Add(Me.L_Total_Sold_Gold_995)
        Me.Controls.Add(Me.T_Total_Sold_Gold_995)
        Me.Controls.Add(Me.L_Net_Revenue)
        Me.Controls.Add(Me.T_Net_Revenue)
        Me.Controls.Add(Me.L_Head_Receipts)
        Me.Controls.Add(Me.L_Total_USD_Cash)
        Me.Controls.Add(Me.T_Total_USD_Cash)
        Me.Controls.Add(Me.L_Total_LBP_Cash)
        Me.Controls.Add(Me.T_Total_LBP_Cash)
        Me.Controls.Add(Me.L_Total_USD_Visa)
        Me.Controls.Add(Me.T_Total_USD_Visa)
        Me.Controls.Add(Me.L_Total_LBP_Visa)
        Me.Controls.Add(Me.T_Total_LBP_Visa)
        Me.Controls.Add(Me.L_Total_USD_Cheques)
        Me.Controls.Add(Me.T_Total_USD_Cheques)
        Me.Controls.Add(Me.L_Total_LBP_Cheques)
        Me.Controls.Add(Me.T_Total_LBP_Cheques)
        Me.Controls.Add(Me.L_RV_Gold)
        Me.Controls.Add(Me.T_RV_Gold)
        Me.Controls.Add(Me.L_Head_Payments)
        Me.Controls.Add(Me.L_PMT_USD_Cash)
        Me.Controls.Add(Me.T_PMT_USD_Cash)
        Me.Controls.Add(Me.L_PMT_LBP_Cash)
        Me.Controls.Add(Me.T_PMT_LBP_Cash)
        Me.Controls.Add(Me.L_PMT_USD_Cheques)
        Me.Controls.Add(Me.T_PMT_USD_Cheques)
        Me.Controls.Add(Me.L_PMT_LBP_Cheques)
        Me.Controls.Add(Me.T_PMT_LBP_Cheques)
        Me.Controls.Add(Me.L_PMT_GOLD)
        Me.Controls.Add(Me.T_PMT_GOLD)
        Me.Controls.Add(Me.L_Client_PV)
        Me.Controls.Add(Me.DG_Client_PV)
        Me.Controls.Add(Me.B_PandL)
        Me.Controls.Add(Me.B_Cash_Report)
        Me.Controls.Add(Me.B_Gold_Purchase)
        Me.Controls.Add(Me.Button4)
        Me.Name = "Frm_Dashboard"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Dashboard & Analytics"
        CType(Me.DG_Client_PV, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents DTP_From As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents DTP_TO As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents CB_Warehouse As System.Windows.Forms.ComboBox
    Friend WithEvents B_Search As System.Windows.Forms.Button
    Friend WithEvents L_Head_Sales As System.Windows.Forms.Label
    Friend WithEvents L_Sales_Gross_Sales As System.Windows.Forms.Label
    Friend WithEvents T_Sales_Gross_Sales As System.Windows.Forms.TextBox
    Friend WithEvents L_Total_Returns As System.Windows.Forms.Label
    Friend WithEvents T_Total_Returns As System.Windows.Forms.TextBox
    Friend WithEvents L_Sales_After_Returns As System.Windows.Forms.Label
    Friend WithEvents T_Sales_After_Returns As System.Windows.Forms.TextBox
    Friend WithEvents L_Total_Cost As System.Windows.Forms.Label
    Friend WithEvents T_Total_Cost As System.Windows.Forms.TextBox
    Friend WithEvents L_Revenues As System.Windows.Forms.Label
    Friend WithEvents T_Revenues As System.Windows.Forms.TextBox
    Friend WithEvents L_Total_Sold_Gold_995 As System.Windows.Forms.Label
    Friend WithEvents T_Total_Sold_Gold_995 As System.Windows.Forms.TextBox
    Friend WithEvents L_Net_Revenue As System.Windows.Forms.Label
    Friend WithEvents T_Net_Revenue As System.Windows.Forms.TextBox
    Friend WithEvents L_Head_Receipts As System.Windows.Forms.Label
    Friend WithEvents L_Total_USD_Cash As System.Windows.Forms.Label
    Friend WithEvents T_Total_USD_Cash As System.Windows.Forms.TextBox
    Friend WithEvents L_Total_LBP_Cash As System.Windows.Forms.Label
    Friend WithEvents T_Total_LBP_Cash As System.Windows.Forms.TextBox
    Friend WithEvents L_Total_USD_Visa As System.Windows.Forms.Label
    Friend WithEvents T_Total_USD_Visa As System.Windows.Forms.TextBox
    Friend WithEvents L_Total_LBP_Visa As System.Windows.Forms.Label
    Friend WithEvents T_Total_LBP_Visa As System.Windows.Forms.TextBox
    Friend WithEvents L_Total_USD_Cheques As System.Windows.Forms.Label
    Friend WithEvents T_Total_USD_Cheques As System.Windows.Forms.TextBox
    Friend WithEvents L_Total_LBP_Cheques As System.Windows.Forms.Label
    Friend WithEvents T_Total_LBP_Cheques As System.Windows.Forms.TextBox
    Friend WithEvents L_RV_Gold As System.Windows.Forms.Label
    Friend WithEvents T_RV_Gold As System.Windows.Forms.TextBox
    Friend WithEvents L_Head_Payments As System.Windows.Forms.Label
    Friend WithEvents L_PMT_USD_Cash As System.Windows.Forms.Label
    Friend WithEvents T_PMT_USD_Cash As System.Windows.Forms.TextBox
    Friend WithEvents L_PMT_LBP_Cash As System.Windows.Forms.Label
    Friend WithEvents T_PMT_LBP_Cash As System.Windows.Forms.TextBox
    Friend WithEvents L_PMT_USD_Cheques As System.Windows.Forms.Label
    Friend WithEvents T_PMT_USD_Cheques As System.Windows.Forms.TextBox
    Friend WithEvents L_PMT_LBP_Cheques As System.Windows.Forms.Label
    Friend WithEvents T_PMT_LBP_Cheques As System.Windows.Forms.TextBox
    Friend WithEvents L_PMT_GOLD As System.Windows.Forms.Label
    Friend WithEvents T_PMT_GOLD As System.Windows.Forms.TextBox
    Friend WithEvents L_Client_PV As System.Windows.Forms.Label
    Friend WithEvents DG_Client_PV As System.Windows.Forms.DataGridView
    Friend WithEvents B_PandL As System.Windows.Forms.Button
    Friend WithEvents B_Cash_Report As System.Windows.Forms.Button
    Friend WithEvents B_Gold_Purchase As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
End Class
