' Builds a window that lists transactions with a Cancel Transaction button column. Six radio
' buttons pick the voucher kind: client receipt, client payment, supplier payment, expense
' payment, gold purchase and invoice returns. A panel holds from/to date pickers, a name filter
' box and a warehouse combo box, with a search button above the grid. The constructor runs
' InitializeComponent before anything else, so the controls exist once New returns. The class also
' declares SQL objects, one transaction slot and many string fields for before and after balances
' of safe, cashier, warehouse and gold accounts.
Imports System.Data.SqlClient

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Frm_Operations_Adjustment_RV_PV
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' These query objects are fields, so every method of the form instance shares them and they
    ''' keep their last value between calls.
    ''' </summary>
    Private sql As String
    Private con As SqlConnection
    Private cmd As SqlCommand
    Private adp As SqlDataAdapter

    ''' <summary>
    ''' Receiver is Public, so code outside the form can set or read it on the instance.
    ''' </summary>
    Public Receiver As String

    Private Client_Name As String
    Private Entry_Date As String
    Private Safe_Secondary As String
    Private Type As String
    Private Source As String
    Private Invoice_txt_G As String
    Private Card_Rate As String
    Private Safe_Gold_21K As String
    Private Safe_Gold_14K As String
    Private Safe_Gold_24K As String
    Private Safe_Gold_995 As String

    ''' <summary>
    ''' These balances are held as strings, so any arithmetic on them needs explicit parsing.
    ''' </summary>
    Public Balance_After As String
    ''' <summary>
    ''' In VB.NET a comma list followed by one As clause gives every name that type, so each name on
    ''' these lines is a String, not just the last.
    ''' </summary>
    Public Total_Visa, Safe_Cheques_Before, Cashier_Cheques_Before As String
    Public Safe_Cheques_After As String
    Public Cashier_Cheques_After As String
    Public Safe_Usd_Before, Safe_Gold_Before, Safe_Gold_After As String
    Public Cashier_Usd_Before As String
    Public Safe_Usd_After, Safe_Secondary_After As String
    Public Cashier_Usd_After, Invoice_txt As String
    Public Mobile, Address As String
    Public Balance_Before, Converted_Amount As String
    Public A_Balance_Before, A_Balance_After As String
    Private A_ID, Total_Amount, Total_Balance, Total_Debit, Total_Credit As String
    ''' <summary>
    ''' Each gold purity suffix (14K, 18K, 21K, 22K, 24K, 995) gets its own separate string fields
    ''' rather than one indexed collection.
    ''' </summary>
    Private Safe_Gold_Balance_22K As String
    Private GP_22K As String
    Private GP_24K As String
    Private Safe_Gold_22K As String
    Private Safe_Gold_Balance_After_22K As String
    Private Safe_Gold_995_After, Bank_Balance_Before, Bank_Balance_After As String
    Private Balance_Before_Gold, Balance_After_Gold, Buying_Price_Per_Gram_Real As String
    Private Safe_Gold_Balance_24K As String
    Private Safe_Gold_Balance_995 As String
    Private Safe_Cheques_Balance As String
    Private Cashier_Balance_Cheques As String
    Private Safe_Gold_Balance_After_18K As String
    Private Safe_Gold_Balance_After_21K As String
    Private Safe_Gold_Balance_After_14K As String
    Private Safe_Gold_Balance_After_24K As String
    Private GP_18K As String
    Private GP_14K As String
    Private GP_21K As String
    Private GP_ID As String
    Private Safe_Gold As String
    Private Safe_Usd_Balance As String
    Private Safe_Gold_Balance_18K As String
    Private Safe_Gold_Balance_21K As String
    Private Safe_Gold_Balance_14K As String
    Private Cashier_Balance_USD As String
    Private WH_ID As String
    ''' <summary>
    ''' The WH_Account fields come in Before/After pairs for USD, Sec and Cheques, alongside the
    ''' safe and cashier Before/After pairs above.
    ''' </summary>
    Private WH_Account_USD_Before As String
    Private WH_Account_Sec_Before As String
    Private WH_Account_Cheques_Before As String
    Private WH_Account_USD_After As String
    Private WH_Account_Sec_After As String
    Private WH_Account_Cheques_After As String
    ''' <summary>
    ''' This holds only one transaction per form instance. It starts as Nothing.
    ''' </summary>
    Private transaction As SqlTransaction = Nothing
    ''' <summary>
    ''' Transaction_Failed starts as the text "0" rather than a Boolean, so checks on it compare
    ''' strings.
    ''' </summary>
    Private Transaction_Failed As String = "0"

    ''' <summary>
    ''' Controls stay Nothing until InitializeComponent has run.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally makes the base Dispose run even if disposing the component list throws.
        Try
            ' Components are disposed only on an explicit Dispose call, never from the finalizer.
            ' The container may be Nothing.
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
        Dim DataGridViewCellStyle2 As DataGridViewCellStyle = New DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Operations_Adjustment_RV_PV))
        Me.RB_C_RV = New System.Windows.Forms.RadioButton()
        Me.RB_C_PV = New System.Windows.Forms.RadioButton()
        Me.RB_S_PV = New System.Windows.Forms.RadioButton()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.DTP_To = New System.Windows.Forms.DateTimePicker()
        Me.DTP_From = New System.Windows.Forms.DateTimePicker()
        Me.B_Search = New System.Windows.Forms.Button()
        Me.DG = New System.Windows.Forms.DataGridView()
        Me.Column1 = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.T_Name = New System.Windows.Forms.TextBox()
        Me.DG_TEMP = New System.Windows.Forms.DataGridView()
        Me.DG_Drop = New System.Windows.Forms.DataGridView()
        Me.RB_Gold_Purchase = New System.Windows.Forms.RadioButton()
        Me.RB_Ex_PV = New System.Windows.Forms.RadioButton()
        Me.B_Close1 = New System.Windows.Forms.Button()
        Me.RB_Invoice_Returns = New System.Windows.Forms.RadioButton()
        Me.CB_Warehouse = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Panel1.SuspendLayout()
        CType(Me.DG, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DG_TEMP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DG_Drop, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RB_C_RV
        '
        Me.RB_C_RV.BackColor = System.Drawing.Color.Gray
        Me.RB_C_RV.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.RB_C_RV.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RB_C_RV.ForeColor = System.Drawing.Color.White
        Me.RB_C_RV.Location = New System.Drawing.Point(16, 8)
        Me.RB_C_RV.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RB_C_RV.Name = "RB_C_RV"
        Me.RB_C_RV.Size = New System.Drawing.Size(349, 29)
        Me.RB_C_RV.TabIndex = 0
        Me.RB_C_RV.TabStop = True
        Me.RB_C_RV.Text = "CLIENT RECEIPT VOUCHER"
        Me.RB_C_RV.UseVisualStyleBackColor = False
        '
        'RB_C_PV
        '
        Me.RB_C_PV.BackColor = System.Drawing.Color.Gray
        Me.RB_C_PV.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.RB_C_PV.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RB_C_PV.ForeColor = System.Drawing.Color.White
        Me.RB_C_PV.Location = New System.Drawing.Point(419, 8)
        Me.RB_C_PV.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RB_C_PV.Name = "RB_C_PV"
        Me.RB_C_PV.Size = New System.Drawing.Size(335, 29)
        Me.RB_C_PV.TabIndex = 1
        Me.RB_C_PV.TabStop = True
        Me.RB_C_PV.Text = "CLIENT PAYMENT VOUCHER"
        Me.RB_C_PV.UseVisualStyleBackColor = False
        '
        'RB_S_PV
        '
        Me.RB_S_PV.BackColor = System.Drawing.Color.Gray
        Me.RB_S_PV.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.RB_S_PV.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RB_S_PV.ForeColor = System.Drawing.Color.White
        Me.RB_S_PV.Location = New System.Drawing.Point(867, 8)
        Me.RB_S_PV.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RB_S_PV.Name = "RB_S_PV"
        Me.RB_S_PV.Size = New System.Drawing.Size(343, 29)
        Me.RB_S_PV.TabIndex = 2
        Me.RB_S_PV.TabStop = True
        Me.RB_S_PV.Text = "SUPPLIER PAYMENT VOUCHER"
        Me.RB_S_PV.UseVisualStyleBackColor = False
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.CB_Warehouse)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.Label15)
        Me.Panel1.Controls.Add(Me.DTP_To)
        Me.Panel1.Controls.Add(Me.DTP_From)
        Me.Panel1.Controls.Add(Me.B_Search)
        Me.Panel1.Controls.Add(Me.DG)
        Me.Panel1.Controls.Add(Me.T_Name)
        Me.Panel1.Location = New System.Drawing.Point(16, 91)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1482, 741)
        Me.Panel1.TabIndex = 3
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Gotham Bold", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(399, 21)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(148, 24)
        Me.Label2.TabIndex = 2046
        Me.Label2.Text = "NAME FILTER"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Gotham Bold", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(17, 70)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(100, 24)
        Me.Label1.TabIndex = 2045
        Me.Label1.Text = "TO DATE"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Gotham Bold", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Location = New System.Drawing.Point(17, 21)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(132, 24)
        Me.Label15.TabIndex = 2044
        Me.Label15.Text = "FROM DATE"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DTP_To
        '
        Me.DTP_To.CalendarForeColor = System.Drawing.Color.Navy
        Me.DTP_To.CalendarTitleForeColor = System.Drawing.Color.Navy
        Me.DTP_To.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTP_To.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTP_To.Location = New System.Drawing.Point(173, 68)
        Me.DTP_To.Margin = New System.Windows.Forms.Padding(6, 5, 6, 5)
        Me.DTP_To.Name = "DTP_To"
        Me.DTP_To.Size = New System.Drawing.Size(175, 26)
        Me.DTP_To.TabIndex = 2043
        '
        'DTP_From
        '
        Me.DTP_From.CalendarForeColor = System.Drawing.Color.Navy
        Me.DTP_From.CalendarTitleForeColor = System.Drawing.Color.Navy
        Me.DTP_From.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTP_From.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTP_From.Location = New System.Drawing.Point(173, 19)
        Me.DTP_From.Margin = New System.Windows.Forms.Padding(6, 5, 6, 5)
        Me.DTP_From.Name = "DTP_From"
        Me.DTP_From.Size = New System.Drawing.Size(175, 26)
        Me.DTP_From.TabIndex = 2042
        '
        'B_Search
        '
        Me.B_Search.BackColor = System.Drawing.Color.Gray
        Me.B_Search.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Search.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Search.FlatAppearance.BorderSize = 0
        Me.B_Search.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Search.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Search.ForeColor = System.Drawing.Color.White
        Me.B_Search.Location = New System.Drawing.Point(1098, 19)
        Me.B_Search.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.B_Search.Name = "B_Search"
        Me.B_Search.Size = New System.Drawing.Size(343, 74)
        Me.B_Search.TabIndex = 2007
        Me.B_Search.Text = "SEARCH"
        Me.B_Search.UseVisualStyleBackColor = False
        '
        'DG
        '
        Me.DG.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.ColumnHeader
        Me.DG.BackgroundColor = System.Drawing.Color.White
        Me.DG.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DG.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1})
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DG.DefaultCellStyle = DataGridViewCellStyle2
        Me.DG.Location = New System.Drawing.Point(18, 106)
        Me.DG.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.DG.Name = "DG"
        Me.DG.RowHeadersVisible = False
        Me.DG.RowHeadersWidth = 51
        Me.DG.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DG.Size = New System.Drawing.Size(1423, 625)
        Me.DG.TabIndex = 1826
        '
        'Column1
        '
        Me.Column1.HeaderText = "Cancel Transaction"
        Me.Column1.MinimumWidth = 6
        Me.Column1.Name = "Column1"
        Me.Column1.Width = 122
        '
        'T_Name
        '
        Me.T_Name.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Name.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Name.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Name.ForeColor = System.Drawing.Color.Black
        Me.T_Name.Location = New System.Drawing.Point(403, 67)
        Me.T_Name.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Name.Name = "T_Name"
        Me.T_Name.Size = New System.Drawing.Size(334, 26)
        Me.T_Name.TabIndex = 1824
        Me.T_Name.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'DG_TEMP
        '
        Me.DG_TEMP.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG_TEMP.Location = New System.Drawing.Point(795, 12)
        Me.DG_TEMP.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.DG_TEMP.Name = "DG_TEMP"
        Me.DG_TEMP.RowHeadersWidth = 51
        Me.DG_TEMP.Size = New System.Drawing.Size(51, 30)
        Me.DG_TEMP.TabIndex = 376
        Me.DG_TEMP.Visible = False
        '
        'DG_Drop
        '
        Me.DG_Drop.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG_Drop.Location = New System.Drawing.Point(795, 51)
        Me.DG_Drop.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.DG_Drop.Name = "DG_Drop"
        Me.DG_Drop.RowHeadersWidth = 51
        Me.DG_Drop.Size = New System.Drawing.Size(51, 30)
        Me.DG_Drop.TabIndex = 377
        Me.DG_Drop.Visible = False
        '
        'RB_Gold_Purchase
        '
        Me.RB_Gold_Purchase.BackColor = System.Drawing.Color.Gray
        Me.RB_Gold_Purchase.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.RB_Gold_Purchase.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RB_Gold_Purchase.ForeColor = System.Drawing.Color.White
        Me.RB_Gold_Purchase.Location = New System.Drawing.Point(419, 51)
        Me.RB_Gold_Purchase.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RB_Gold_Purchase.Name = "RB_Gold_Purchase"
        Me.RB_Gold_Purchase.Size = New System.Drawing.Size(335, 29)
        Me.RB_Gold_Purchase.TabIndex = 378
        Me.RB_Gold_Purchase.TabStop = True
        Me.RB_Gold_Purchase.Text = "GOLD PURCHASE"
        Me.RB_Gold_Purchase.UseVisualStyleBackColor = False
        '
        'RB_Ex_PV
        '
        Me.RB_Ex_PV.BackColor = System.Drawing.Color.Gray
        Me.RB_Ex_PV.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.RB_Ex_PV.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RB_Ex_PV.ForeColor = System.Drawing.Color.White
        Me.RB_Ex_PV.Location = New System.Drawing.Point(14, 52)
        Me.RB_Ex_PV.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RB_Ex_PV.Name = "RB_Ex_PV"
        Me.RB_Ex_PV.Size = New System.Drawing.Size(351, 29)
        Me.RB_Ex_PV.TabIndex = 379
        Me.RB_Ex_PV.TabStop = True
        Me.RB_Ex_PV.Text = "EXPENSE PAYMENT VOUCHER"
        Me.RB_Ex_PV.UseVisualStyleBackColor = False
        '
        'B_Close1
        '
        Me.B_Close1.BackColor = System.Drawing.Color.Gray
        Me.B_Close1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Close1.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Close1.FlatAppearance.BorderSize = 0
        Me.B_Close1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Close1.Font = New System.Drawing.Font("Gotham Bold", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Close1.ForeColor = System.Drawing.Color.White
        Me.B_Close1.Location = New System.Drawing.Point(912, 840)
        Me.B_Close1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.B_Close1.Name = "B_Close1"
        Me.B_Close1.Size = New System.Drawing.Size(343, 74)
        Me.B_Close1.TabIndex = 2008
        Me.B_Close1.Text = "CLOSE"
        Me.B_Close1.UseVisualStyleBackColor = False
        '
        'RB_Invoice_Returns
        '
        Me.RB_Invoice_Returns.BackColor = System.Drawing.Color.Gray
        Me.RB_Invoice_Returns.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.RB_Invoice_Returns.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RB_Invoice_Returns.ForeColor = System.Drawing.Color.White
        Me.RB_Invoice_Returns.Location = New System.Drawing.Point(867, 52)
        Me.RB_Invoice_Returns.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RB_Invoice_Returns.Name = "RB_Invoice_Returns"
        Me.RB_Invoice_Returns.Size = New System.Drawing.Size(343, 29)
        Me.RB_Invoice_Returns.TabIndex = 2009
        Me.RB_Invoice_Returns.TabStop = True
        Me.RB_Invoice_Returns.Text = "INVOICE RETURNS"
        Me.RB_Invoice_Returns.UseVisualStyleBackColor = False
        '
        'CB_Warehouse
        '
        Me.CB_Warehouse.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.CB_Warehouse.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Warehouse.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Warehouse.ForeColor = System.Drawing.Color.Black
        Me.CB_Warehouse.FormattingEnabled = True
        Me.CB_Warehouse.Location = New System.Drawing.Point(779, 65)
        Me.CB_Warehouse.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_Warehouse.Name = "CB_Warehouse"
        Me.CB_Warehouse.Size = New System.Drawing.Size(269, 28)
        Me.CB_Warehouse.TabIndex = 18691
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Gotham Bold", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(775, 21)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(122, 24)
        Me.Label3.TabIndex = 18692
        Me.Label3.Text = "Warehouse"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Frm_Operations_Adjustment_RV_PV
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1637, 918)
        Me.Controls.Add(Me.RB_Invoice_Returns)
        Me.Controls.Add(Me.B_Close1)
        Me.Controls.Add(Me.RB_Ex_PV)
        Me.Controls.Add(Me.RB_Gold_Purchase)
        Me.Controls.Add(Me.DG_Drop)
        Me.Controls.Add(Me.DG_TEMP)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.RB_S_PV)
        Me.Controls.Add(Me.RB_C_PV)
        Me.Controls.Add(Me.RB_C_RV)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "Frm_Operations_Adjustment_RV_PV"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Operations Adjustment RV PV"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.DG, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DG_TEMP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DG_Drop, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    ''' <summary>
    ''' All six radio buttons sit directly on the form, not in Panel1, so WinForms treats them as
    ''' one group and checking one unchecks the rest.
    ''' </summary>
    Friend WithEvents RB_C_RV As System.Windows.Forms.RadioButton
    Friend WithEvents RB_C_PV As System.Windows.Forms.RadioButton
    Friend WithEvents RB_S_PV As System.Windows.Forms.RadioButton
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents T_Name As System.Windows.Forms.TextBox
    ''' <summary>
    ''' With FullRowSelect and hidden row headers, a click in any cell selects the whole row, and
    ''' ColumnHeader sizing fits each column to its header text only.
    ''' </summary>
    Friend WithEvents DG As System.Windows.Forms.DataGridView
    ''' <summary>
    ''' This button column is the only one added in the designer, so it starts at index 0.
    ''' </summary>
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewButtonColumn
    ''' <summary>
    ''' DG_TEMP and DG_Drop are built hidden at 51x30 and are never meant to be seen.
    ''' </summary>
    Friend WithEvents DG_TEMP As System.Windows.Forms.DataGridView
    Friend WithEvents DG_Drop As System.Windows.Forms.DataGridView
    Friend WithEvents RB_Gold_Purchase As System.Windows.Forms.RadioButton
    Friend WithEvents RB_Ex_PV As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' B_Search and B_Close1 are flat with BorderSize 0, so the border colour set on them is never
    ''' drawn.
    ''' </summary>
    Friend WithEvents B_Search As Button
    Friend WithEvents B_Close1 As Button
    Friend WithEvents RB_Invoice_Returns As RadioButton
    Friend WithEvents Label2 As Label
    Friend WithEvents Label1 As Label
    ''' <summary>
    ''' Label15, Label1, Label2 and Label3 are static captions for the filters and hold no data.
    ''' </summary>
    Friend WithEvents Label15 As Label
    ''' <summary>
    ''' Short format shows only the date, but Value still carries the time of day, so comparisons
    ''' against it include that time.
    ''' </summary>
    Friend WithEvents DTP_To As DateTimePicker
    ''' <summary>
    ''' DTP_From and DTP_To are set up independently, so nothing here stops From being later than
    ''' To.
    ''' </summary>
    Friend WithEvents DTP_From As DateTimePicker
    Friend WithEvents Label3 As Label
    ''' <summary>
    ''' The default DropDown style lets the user type free text, so Text may match no list item.
    ''' </summary>
    Friend WithEvents CB_Warehouse As ComboBox
End Class
