<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Accounts_Client_Statement_Silver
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
        Dim DataGridViewCellStyle24 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Accounts_Client_Statement_Silver))
        Me.CB_EXCLUDE = New System.Windows.Forms.CheckBox()
        Me.B_Hide_Row = New System.Windows.Forms.Button()
        Me.P_Details = New System.Windows.Forms.Panel()
        Me.B_Reprint = New System.Windows.Forms.Button()
        Me.BP_Refresh = New System.Windows.Forms.Button()
        Me.CB_Settle_Payment = New System.Windows.Forms.CheckBox()
        Me.B_Search = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.B_Print_Receipt = New System.Windows.Forms.Button()
        Me.B_Close = New System.Windows.Forms.Button()
        Me.Column1 = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.B_Print_A4 = New System.Windows.Forms.Button()
        Me.T_Account_995 = New System.Windows.Forms.TextBox()
        Me.L_995 = New System.Windows.Forms.Label()
        Me.DG = New System.Windows.Forms.DataGridView()
        Me.T_Total_Balance = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.T_Total_Credit = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.T_Total_Debit = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.DTP_From = New System.Windows.Forms.DateTimePicker()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.DTP_TO = New System.Windows.Forms.DateTimePicker()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.T_Client_ID = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.T_NAME = New System.Windows.Forms.TextBox()
        Me.T_Account = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.T_Account_Silver = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.P_Details.SuspendLayout()
        CType(Me.DG, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'CB_EXCLUDE
        '
        Me.CB_EXCLUDE.BackColor = System.Drawing.Color.Gray
        Me.CB_EXCLUDE.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CB_EXCLUDE.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!)
        Me.CB_EXCLUDE.ForeColor = System.Drawing.Color.White
        Me.CB_EXCLUDE.Location = New System.Drawing.Point(698, 19)
        Me.CB_EXCLUDE.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_EXCLUDE.Name = "CB_EXCLUDE"
        Me.CB_EXCLUDE.Size = New System.Drawing.Size(303, 31)
        Me.CB_EXCLUDE.TabIndex = 18814
        Me.CB_EXCLUDE.Text = "EXCLUDE HIDDEN TRANSACTIONS"
        Me.CB_EXCLUDE.UseVisualStyleBackColor = False
        '
        'B_Hide_Row
        '
        Me.B_Hide_Row.BackColor = System.Drawing.Color.Gray
        Me.B_Hide_Row.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Hide_Row.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Hide_Row.FlatAppearance.BorderSize = 0
        Me.B_Hide_Row.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Hide_Row.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Hide_Row.ForeColor = System.Drawing.Color.White
        Me.B_Hide_Row.Location = New System.Drawing.Point(1124, 166)
        Me.B_Hide_Row.Name = "B_Hide_Row"
        Me.B_Hide_Row.Size = New System.Drawing.Size(220, 60)
        Me.B_Hide_Row.TabIndex = 18813
        Me.B_Hide_Row.Text = "HIDE TRANSACTION"
        Me.B_Hide_Row.UseVisualStyleBackColor = False
        Me.B_Hide_Row.Visible = False
        '
        'P_Details
        '
        Me.P_Details.Controls.Add(Me.B_Reprint)
        Me.P_Details.Location = New System.Drawing.Point(1082, 264)
        Me.P_Details.Name = "P_Details"
        Me.P_Details.Size = New System.Drawing.Size(275, 127)
        Me.P_Details.TabIndex = 18812
        Me.P_Details.Visible = False
        '
        'B_Reprint
        '
        Me.B_Reprint.BackColor = System.Drawing.Color.Gray
        Me.B_Reprint.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Reprint.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Reprint.FlatAppearance.BorderSize = 0
        Me.B_Reprint.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Reprint.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Reprint.ForeColor = System.Drawing.Color.White
        Me.B_Reprint.Location = New System.Drawing.Point(45, 18)
        Me.B_Reprint.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.B_Reprint.Name = "B_Reprint"
        Me.B_Reprint.Size = New System.Drawing.Size(217, 54)
        Me.B_Reprint.TabIndex = 18647
        Me.B_Reprint.Text = "Reprint"
        Me.B_Reprint.UseVisualStyleBackColor = False
        '
        'BP_Refresh
        '
        Me.BP_Refresh.BackgroundImage = Global.SyriLix.My.Resources.Resources.Rafiqul_Hassan_Blogger_Refresh_72
        Me.BP_Refresh.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BP_Refresh.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.BP_Refresh.FlatAppearance.BorderSize = 0
        Me.BP_Refresh.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BP_Refresh.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BP_Refresh.ForeColor = System.Drawing.Color.Black
        Me.BP_Refresh.Location = New System.Drawing.Point(1011, 52)
        Me.BP_Refresh.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.BP_Refresh.Name = "BP_Refresh"
        Me.BP_Refresh.Size = New System.Drawing.Size(50, 50)
        Me.BP_Refresh.TabIndex = 18811
        Me.BP_Refresh.UseVisualStyleBackColor = True
        '
        'CB_Settle_Payment
        '
        Me.CB_Settle_Payment.BackColor = System.Drawing.Color.Gray
        Me.CB_Settle_Payment.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CB_Settle_Payment.Checked = True
        Me.CB_Settle_Payment.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CB_Settle_Payment.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB_Settle_Payment.ForeColor = System.Drawing.Color.White
        Me.CB_Settle_Payment.Location = New System.Drawing.Point(633, 622)
        Me.CB_Settle_Payment.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_Settle_Payment.Name = "CB_Settle_Payment"
        Me.CB_Settle_Payment.Size = New System.Drawing.Size(324, 29)
        Me.CB_Settle_Payment.TabIndex = 18810
        Me.CB_Settle_Payment.Text = "PRINT MONEY && GOLD"
        Me.CB_Settle_Payment.UseVisualStyleBackColor = True
        '
        'B_Search
        '
        Me.B_Search.BackColor = System.Drawing.Color.Gray
        Me.B_Search.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Search.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.B_Search.FlatAppearance.BorderSize = 0
        Me.B_Search.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Search.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Search.ForeColor = System.Drawing.Color.White
        Me.B_Search.Location = New System.Drawing.Point(698, 60)
        Me.B_Search.Name = "B_Search"
        Me.B_Search.Size = New System.Drawing.Size(148, 67)
        Me.B_Search.TabIndex = 18809
        Me.B_Search.Text = "SEARCH"
        Me.B_Search.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.Color.Gray
        Me.Button3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button3.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.Button3.FlatAppearance.BorderSize = 0
        Me.Button3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.ForeColor = System.Drawing.Color.White
        Me.Button3.Location = New System.Drawing.Point(853, 60)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(148, 67)
        Me.Button3.TabIndex = 18808
        Me.Button3.Text = "SEARCH EQUIV 18K"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'B_Print_Receipt
        '
        Me.B_Print_Receipt.BackColor = System.Drawing.Color.Gray
        Me.B_Print_Receipt.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Print_Receipt.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.B_Print_Receipt.FlatAppearance.BorderSize = 0
        Me.B_Print_Receipt.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Print_Receipt.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Print_Receipt.ForeColor = System.Drawing.Color.White
        Me.B_Print_Receipt.Location = New System.Drawing.Point(633, 670)
        Me.B_Print_Receipt.Name = "B_Print_Receipt"
        Me.B_Print_Receipt.Size = New System.Drawing.Size(148, 67)
        Me.B_Print_Receipt.TabIndex = 18807
        Me.B_Print_Receipt.Text = "PRINT RECEIPT"
        Me.B_Print_Receipt.UseVisualStyleBackColor = True
        '
        'B_Close
        '
        Me.B_Close.BackColor = System.Drawing.Color.Gray
        Me.B_Close.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Close.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.B_Close.FlatAppearance.BorderSize = 0
        Me.B_Close.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Close.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Close.ForeColor = System.Drawing.Color.White
        Me.B_Close.Location = New System.Drawing.Point(976, 670)
        Me.B_Close.Name = "B_Close"
        Me.B_Close.Size = New System.Drawing.Size(148, 67)
        Me.B_Close.TabIndex = 18806
        Me.B_Close.Text = "CLOSE"
        Me.B_Close.UseVisualStyleBackColor = True
        '
        'Column1
        '
        Me.Column1.HeaderText = "Double Click"
        Me.Column1.MinimumWidth = 6
        Me.Column1.Name = "Column1"
        Me.Column1.Width = 73
        '
        'B_Print_A4
        '
        Me.B_Print_A4.BackColor = System.Drawing.Color.Gray
        Me.B_Print_A4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Print_A4.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.B_Print_A4.FlatAppearance.BorderSize = 0
        Me.B_Print_A4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Print_A4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Print_A4.ForeColor = System.Drawing.Color.White
        Me.B_Print_A4.Location = New System.Drawing.Point(809, 670)
        Me.B_Print_A4.Name = "B_Print_A4"
        Me.B_Print_A4.Size = New System.Drawing.Size(148, 67)
        Me.B_Print_A4.TabIndex = 18805
        Me.B_Print_A4.Text = "PRINT A4"
        Me.B_Print_A4.UseVisualStyleBackColor = True
        '
        'T_Account_995
        '
        Me.T_Account_995.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Account_995.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Account_995.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Account_995.ForeColor = System.Drawing.Color.Black
        Me.T_Account_995.Location = New System.Drawing.Point(12, 103)
        Me.T_Account_995.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Account_995.Name = "T_Account_995"
        Me.T_Account_995.Size = New System.Drawing.Size(234, 22)
        Me.T_Account_995.TabIndex = 18804
        Me.T_Account_995.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'L_995
        '
        Me.L_995.AutoSize = True
        Me.L_995.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_995.ForeColor = System.Drawing.Color.Black
        Me.L_995.Location = New System.Drawing.Point(12, 77)
        Me.L_995.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.L_995.Name = "L_995"
        Me.L_995.Size = New System.Drawing.Size(170, 17)
        Me.L_995.TabIndex = 18803
        Me.L_995.Text = "ACCOUNT 995 BALANCE"
        '
        'DG
        '
        Me.DG.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.ColumnHeader
        Me.DG.BackgroundColor = System.Drawing.Color.White
        Me.DG.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DG.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1})
        DataGridViewCellStyle24.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle24.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle24.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle24.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle24.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle24.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle24.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DG.DefaultCellStyle = DataGridViewCellStyle24
        Me.DG.Location = New System.Drawing.Point(12, 139)
        Me.DG.Name = "DG"
        Me.DG.RowHeadersVisible = False
        Me.DG.RowHeadersWidth = 51
        Me.DG.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DG.Size = New System.Drawing.Size(1051, 455)
        Me.DG.TabIndex = 18802
        '
        'T_Total_Balance
        '
        Me.T_Total_Balance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Total_Balance.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Total_Balance.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Total_Balance.ForeColor = System.Drawing.Color.Black
        Me.T_Total_Balance.Location = New System.Drawing.Point(375, 695)
        Me.T_Total_Balance.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Total_Balance.Name = "T_Total_Balance"
        Me.T_Total_Balance.Size = New System.Drawing.Size(186, 22)
        Me.T_Total_Balance.TabIndex = 18801
        Me.T_Total_Balance.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.T_Total_Balance.Visible = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(375, 664)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(121, 17)
        Me.Label5.TabIndex = 18800
        Me.Label5.Text = "TOTAL BALANCE"
        Me.Label5.Visible = False
        '
        'T_Total_Credit
        '
        Me.T_Total_Credit.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Total_Credit.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Total_Credit.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Total_Credit.ForeColor = System.Drawing.Color.Black
        Me.T_Total_Credit.Location = New System.Drawing.Point(189, 695)
        Me.T_Total_Credit.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Total_Credit.Name = "T_Total_Credit"
        Me.T_Total_Credit.Size = New System.Drawing.Size(159, 22)
        Me.T_Total_Credit.TabIndex = 18799
        Me.T_Total_Credit.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.T_Total_Credit.Visible = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(189, 664)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(108, 17)
        Me.Label4.TabIndex = 18798
        Me.Label4.Text = "TOTAL CREDIT"
        Me.Label4.Visible = False
        '
        'T_Total_Debit
        '
        Me.T_Total_Debit.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Total_Debit.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Total_Debit.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Total_Debit.ForeColor = System.Drawing.Color.Black
        Me.T_Total_Debit.Location = New System.Drawing.Point(16, 695)
        Me.T_Total_Debit.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Total_Debit.Name = "T_Total_Debit"
        Me.T_Total_Debit.Size = New System.Drawing.Size(154, 22)
        Me.T_Total_Debit.TabIndex = 18797
        Me.T_Total_Debit.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.T_Total_Debit.Visible = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(16, 664)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(98, 17)
        Me.Label3.TabIndex = 18796
        Me.Label3.Text = "TOTAL DEBIT"
        Me.Label3.Visible = False
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Location = New System.Drawing.Point(521, 15)
        Me.Label15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(48, 17)
        Me.Label15.TabIndex = 18792
        Me.Label15.Text = "FROM"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DTP_From
        '
        Me.DTP_From.CalendarForeColor = System.Drawing.Color.Navy
        Me.DTP_From.CalendarTitleForeColor = System.Drawing.Color.Navy
        Me.DTP_From.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTP_From.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTP_From.Location = New System.Drawing.Point(516, 40)
        Me.DTP_From.Margin = New System.Windows.Forms.Padding(5)
        Me.DTP_From.Name = "DTP_From"
        Me.DTP_From.Size = New System.Drawing.Size(166, 22)
        Me.DTP_From.TabIndex = 18791
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(521, 77)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(28, 17)
        Me.Label2.TabIndex = 18794
        Me.Label2.Text = "TO"
        '
        'DTP_TO
        '
        Me.DTP_TO.CalendarForeColor = System.Drawing.Color.Navy
        Me.DTP_TO.CalendarTitleForeColor = System.Drawing.Color.Navy
        Me.DTP_TO.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTP_TO.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTP_TO.Location = New System.Drawing.Point(516, 101)
        Me.DTP_TO.Margin = New System.Windows.Forms.Padding(5)
        Me.DTP_TO.Name = "DTP_TO"
        Me.DTP_TO.Size = New System.Drawing.Size(166, 22)
        Me.DTP_TO.TabIndex = 18793
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(1069, 19)
        Me.Label10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(73, 17)
        Me.Label10.TabIndex = 18790
        Me.Label10.Text = "CLIENT ID"
        '
        'T_Client_ID
        '
        Me.T_Client_ID.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Client_ID.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Client_ID.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Client_ID.ForeColor = System.Drawing.Color.Black
        Me.T_Client_ID.Location = New System.Drawing.Point(1070, 43)
        Me.T_Client_ID.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Client_ID.Name = "T_Client_ID"
        Me.T_Client_ID.Size = New System.Drawing.Size(272, 22)
        Me.T_Client_ID.TabIndex = 18789
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(1069, 81)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(47, 17)
        Me.Label7.TabIndex = 18788
        Me.Label7.Text = "NAME"
        '
        'T_NAME
        '
        Me.T_NAME.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_NAME.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_NAME.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_NAME.ForeColor = System.Drawing.Color.Black
        Me.T_NAME.Location = New System.Drawing.Point(1070, 105)
        Me.T_NAME.Margin = New System.Windows.Forms.Padding(5)
        Me.T_NAME.Name = "T_NAME"
        Me.T_NAME.Size = New System.Drawing.Size(272, 22)
        Me.T_NAME.TabIndex = 18787
        '
        'T_Account
        '
        Me.T_Account.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Account.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Account.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Account.ForeColor = System.Drawing.Color.Black
        Me.T_Account.Location = New System.Drawing.Point(13, 39)
        Me.T_Account.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Account.Name = "T_Account"
        Me.T_Account.Size = New System.Drawing.Size(234, 22)
        Me.T_Account.TabIndex = 18786
        Me.T_Account.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(12, 15)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(142, 17)
        Me.Label1.TabIndex = 18785
        Me.Label1.Text = "ACCOUNT BALANCE"
        '
        'T_Account_Silver
        '
        Me.T_Account_Silver.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Account_Silver.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Account_Silver.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Account_Silver.ForeColor = System.Drawing.Color.Black
        Me.T_Account_Silver.Location = New System.Drawing.Point(266, 103)
        Me.T_Account_Silver.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Account_Silver.Name = "T_Account_Silver"
        Me.T_Account_Silver.Size = New System.Drawing.Size(234, 22)
        Me.T_Account_Silver.TabIndex = 18816
        Me.T_Account_Silver.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(266, 77)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(194, 17)
        Me.Label6.TabIndex = 18815
        Me.Label6.Text = "ACCOUNT SILVER BALANCE"
        '
        'Frm_Accounts_Client_Statement_Silver
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1370, 749)
        Me.Controls.Add(Me.T_Account_Silver)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.CB_EXCLUDE)
        Me.Controls.Add(Me.B_Hide_Row)
        Me.Controls.Add(Me.P_Details)
        Me.Controls.Add(Me.BP_Refresh)
        Me.Controls.Add(Me.CB_Settle_Payment)
        Me.Controls.Add(Me.B_Search)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.B_Print_Receipt)
        Me.Controls.Add(Me.B_Close)
        Me.Controls.Add(Me.B_Print_A4)
        Me.Controls.Add(Me.T_Account_995)
        Me.Controls.Add(Me.L_995)
        Me.Controls.Add(Me.DG)
        Me.Controls.Add(Me.T_Total_Balance)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.T_Total_Credit)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.T_Total_Debit)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.DTP_From)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.DTP_TO)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.T_Client_ID)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.T_NAME)
        Me.Controls.Add(Me.T_Account)
        Me.Controls.Add(Me.Label1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Frm_Accounts_Client_Statement_Silver"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Accounts -> Client Statement Silver"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.P_Details.ResumeLayout(False)
        CType(Me.DG, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents CB_EXCLUDE As CheckBox
    Friend WithEvents B_Hide_Row As Button
    Friend WithEvents P_Details As Panel
    Friend WithEvents B_Reprint As Button
    Friend WithEvents BP_Refresh As Button
    Friend WithEvents CB_Settle_Payment As CheckBox
    Friend WithEvents B_Search As Button
    Friend WithEvents Button3 As Button
    Friend WithEvents B_Print_Receipt As Button
    Friend WithEvents B_Close As Button
    Friend WithEvents Column1 As DataGridViewButtonColumn
    Friend WithEvents B_Print_A4 As Button
    Friend WithEvents T_Account_995 As TextBox
    Friend WithEvents L_995 As Label
    Friend WithEvents DG As DataGridView
    Friend WithEvents T_Total_Balance As TextBox
    Friend WithEvents Label5 As Label
    Friend WithEvents T_Total_Credit As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents T_Total_Debit As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents Label15 As Label
    Friend WithEvents DTP_From As DateTimePicker
    Friend WithEvents Label2 As Label
    Friend WithEvents DTP_TO As DateTimePicker
    Friend WithEvents Label10 As Label
    Friend WithEvents T_Client_ID As TextBox
    Friend WithEvents Label7 As Label
    Friend WithEvents T_NAME As TextBox
    Friend WithEvents T_Account As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents T_Account_Silver As TextBox
    Friend WithEvents Label6 As Label
End Class
