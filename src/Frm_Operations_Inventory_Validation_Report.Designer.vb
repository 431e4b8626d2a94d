<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Operations_Inventory_Validation_Report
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Operations_Inventory_Validation_Report))
        Me.T_Total_CS = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.T_Total_MD = New System.Windows.Forms.TextBox()
        Me.DG_TEMP = New System.Windows.Forms.DataGridView()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.T_Total_OD = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.T_Total_24K = New System.Windows.Forms.TextBox()
        Me.T_Total_21K = New System.Windows.Forms.TextBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.T_Total_22K = New System.Windows.Forms.TextBox()
        Me.P_Gold = New System.Windows.Forms.Panel()
        Me.T_Total_17K = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.T_Total_10K = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.T_Total_16K = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.T_Total_8K = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.T_Total_9K = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.T_Total_14K = New System.Windows.Forms.TextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.T_Total_Silver = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.T_Total_Qty = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.T_Total_Weight_Equivalent_995 = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.T_Total_Labor_Cost_Price = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.T_Total_18K = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.CB_S_Category = New System.Windows.Forms.ComboBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.T_Barcode = New System.Windows.Forms.TextBox()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.L_Warehouse = New System.Windows.Forms.Label()
        Me.CB_Warehouse = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.CB_INVENTORY_TYPE = New System.Windows.Forms.ComboBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.CB_Supplier = New System.Windows.Forms.ComboBox()
        Me.CB_Collection = New System.Windows.Forms.ComboBox()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.T_Barcode_Prefix = New System.Windows.Forms.TextBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.DG = New System.Windows.Forms.DataGridView()
        Me.Column1 = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.CB_SHOW_IMAGES = New System.Windows.Forms.CheckBox()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.CB_Category_Filter = New System.Windows.Forms.ComboBox()
        Me.DG_Validation_category = New System.Windows.Forms.DataGridView()
        Me.DataGridViewButtonColumn2 = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.ID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Category = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BP_Add_Multiple_Categories = New System.Windows.Forms.Button()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.CB_Exclude_Filetered_Suppliers = New System.Windows.Forms.CheckBox()
        Me.CB_Location = New System.Windows.Forms.ComboBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.B_Maintenance = New System.Windows.Forms.Button()
        Me.B_Validation = New System.Windows.Forms.Button()
        Me.CB_Pending = New System.Windows.Forms.CheckBox()
        Me.CB_Sort_By = New System.Windows.Forms.ComboBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.CB_Qty_Positive = New System.Windows.Forms.CheckBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.T_External_Ref_Number = New System.Windows.Forms.TextBox()
        CType(Me.DG_TEMP, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.P_Gold.SuspendLayout()
        CType(Me.DG, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        CType(Me.DG_Validation_category, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'T_Total_CS
        '
        Me.T_Total_CS.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Total_CS.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Total_CS.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Total_CS.ForeColor = System.Drawing.Color.Black
        Me.T_Total_CS.Location = New System.Drawing.Point(1042, 149)
        Me.T_Total_CS.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Total_CS.Name = "T_Total_CS"
        Me.T_Total_CS.ReadOnly = True
        Me.T_Total_CS.Size = New System.Drawing.Size(195, 26)
        Me.T_Total_CS.TabIndex = 1949
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(1042, 125)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(118, 20)
        Me.Label1.TabIndex = 1950
        Me.Label1.Text = "TOTAL CS CT"
        '
        'T_Total_MD
        '
        Me.T_Total_MD.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Total_MD.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Total_MD.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Total_MD.ForeColor = System.Drawing.Color.Black
        Me.T_Total_MD.Location = New System.Drawing.Point(1042, 26)
        Me.T_Total_MD.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Total_MD.Name = "T_Total_MD"
        Me.T_Total_MD.ReadOnly = True
        Me.T_Total_MD.Size = New System.Drawing.Size(195, 26)
        Me.T_Total_MD.TabIndex = 1947
        '
        'DG_TEMP
        '
        Me.DG_TEMP.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG_TEMP.Location = New System.Drawing.Point(1746, 486)
        Me.DG_TEMP.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.DG_TEMP.Name = "DG_TEMP"
        Me.DG_TEMP.RowHeadersWidth = 51
        Me.DG_TEMP.Size = New System.Drawing.Size(59, 58)
        Me.DG_TEMP.TabIndex = 2033
        Me.DG_TEMP.Visible = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(1042, 2)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(122, 20)
        Me.Label2.TabIndex = 1948
        Me.Label2.Text = "TOTAL MD CT"
        '
        'T_Total_OD
        '
        Me.T_Total_OD.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Total_OD.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Total_OD.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Total_OD.ForeColor = System.Drawing.Color.Black
        Me.T_Total_OD.Location = New System.Drawing.Point(1042, 86)
        Me.T_Total_OD.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Total_OD.Name = "T_Total_OD"
        Me.T_Total_OD.ReadOnly = True
        Me.T_Total_OD.Size = New System.Drawing.Size(194, 26)
        Me.T_Total_OD.TabIndex = 1945
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(1042, 67)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(121, 20)
        Me.Label3.TabIndex = 1946
        Me.Label3.Text = "TOTAL OD CT"
        '
        'T_Total_24K
        '
        Me.T_Total_24K.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Total_24K.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Total_24K.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Total_24K.ForeColor = System.Drawing.Color.Black
        Me.T_Total_24K.Location = New System.Drawing.Point(534, 26)
        Me.T_Total_24K.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Total_24K.Name = "T_Total_24K"
        Me.T_Total_24K.ReadOnly = True
        Me.T_Total_24K.Size = New System.Drawing.Size(195, 26)
        Me.T_Total_24K.TabIndex = 1943
        '
        'T_Total_21K
        '
        Me.T_Total_21K.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Total_21K.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Total_21K.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Total_21K.ForeColor = System.Drawing.Color.Black
        Me.T_Total_21K.Location = New System.Drawing.Point(281, 26)
        Me.T_Total_21K.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Total_21K.Name = "T_Total_21K"
        Me.T_Total_21K.ReadOnly = True
        Me.T_Total_21K.Size = New System.Drawing.Size(195, 26)
        Me.T_Total_21K.TabIndex = 1941
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.Black
        Me.Label26.Location = New System.Drawing.Point(534, 2)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(115, 20)
        Me.Label26.TabIndex = 1944
        Me.Label26.Text = "TOTAL 24K G"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.Black
        Me.Label27.Location = New System.Drawing.Point(281, 2)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(115, 20)
        Me.Label27.TabIndex = 1942
        Me.Label27.Text = "TOTAL 21K G"
        '
        'T_Total_22K
        '
        Me.T_Total_22K.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Total_22K.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Total_22K.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Total_22K.ForeColor = System.Drawing.Color.Black
        Me.T_Total_22K.Location = New System.Drawing.Point(281, 149)
        Me.T_Total_22K.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Total_22K.Name = "T_Total_22K"
        Me.T_Total_22K.ReadOnly = True
        Me.T_Total_22K.Size = New System.Drawing.Size(195, 26)
        Me.T_Total_22K.TabIndex = 1939
        '
        'P_Gold
        '
        Me.P_Gold.Controls.Add(Me.T_Total_17K)
        Me.P_Gold.Controls.Add(Me.Label9)
        Me.P_Gold.Controls.Add(Me.T_Total_10K)
        Me.P_Gold.Controls.Add(Me.Label8)
        Me.P_Gold.Controls.Add(Me.T_Total_16K)
        Me.P_Gold.Controls.Add(Me.Label7)
        Me.P_Gold.Controls.Add(Me.T_Total_8K)
        Me.P_Gold.Controls.Add(Me.Label6)
        Me.P_Gold.Controls.Add(Me.T_Total_9K)
        Me.P_Gold.Controls.Add(Me.Label4)
        Me.P_Gold.Controls.Add(Me.T_Total_CS)
        Me.P_Gold.Controls.Add(Me.Label1)
        Me.P_Gold.Controls.Add(Me.T_Total_MD)
        Me.P_Gold.Controls.Add(Me.Label2)
        Me.P_Gold.Controls.Add(Me.T_Total_OD)
        Me.P_Gold.Controls.Add(Me.Label3)
        Me.P_Gold.Controls.Add(Me.T_Total_24K)
        Me.P_Gold.Controls.Add(Me.Label26)
        Me.P_Gold.Controls.Add(Me.T_Total_21K)
        Me.P_Gold.Controls.Add(Me.Label27)
        Me.P_Gold.Controls.Add(Me.T_Total_22K)
        Me.P_Gold.Controls.Add(Me.Label28)
        Me.P_Gold.Controls.Add(Me.T_Total_14K)
        Me.P_Gold.Controls.Add(Me.Label25)
        Me.P_Gold.Controls.Add(Me.T_Total_Silver)
        Me.P_Gold.Controls.Add(Me.Label24)
        Me.P_Gold.Controls.Add(Me.T_Total_Qty)
        Me.P_Gold.Controls.Add(Me.Label18)
        Me.P_Gold.Controls.Add(Me.T_Total_Weight_Equivalent_995)
        Me.P_Gold.Controls.Add(Me.Label11)
        Me.P_Gold.Controls.Add(Me.T_Total_Labor_Cost_Price)
        Me.P_Gold.Controls.Add(Me.Label12)
        Me.P_Gold.Controls.Add(Me.T_Total_18K)
        Me.P_Gold.Controls.Add(Me.Label15)
        Me.P_Gold.Location = New System.Drawing.Point(19, 780)
        Me.P_Gold.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.P_Gold.Name = "P_Gold"
        Me.P_Gold.Size = New System.Drawing.Size(1455, 183)
        Me.P_Gold.TabIndex = 2035
        '
        'T_Total_17K
        '
        Me.T_Total_17K.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Total_17K.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Total_17K.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Total_17K.ForeColor = System.Drawing.Color.Black
        Me.T_Total_17K.Location = New System.Drawing.Point(770, 86)
        Me.T_Total_17K.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Total_17K.Name = "T_Total_17K"
        Me.T_Total_17K.ReadOnly = True
        Me.T_Total_17K.Size = New System.Drawing.Size(195, 26)
        Me.T_Total_17K.TabIndex = 1959
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(770, 62)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(115, 20)
        Me.Label9.TabIndex = 1960
        Me.Label9.Text = "TOTAL 17K G"
        '
        'T_Total_10K
        '
        Me.T_Total_10K.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Total_10K.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Total_10K.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Total_10K.ForeColor = System.Drawing.Color.Black
        Me.T_Total_10K.Location = New System.Drawing.Point(534, 149)
        Me.T_Total_10K.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Total_10K.Name = "T_Total_10K"
        Me.T_Total_10K.ReadOnly = True
        Me.T_Total_10K.Size = New System.Drawing.Size(195, 26)
        Me.T_Total_10K.TabIndex = 1957
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(534, 125)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(115, 20)
        Me.Label8.TabIndex = 1958
        Me.Label8.Text = "TOTAL 10K G"
        '
        'T_Total_16K
        '
        Me.T_Total_16K.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Total_16K.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Total_16K.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Total_16K.ForeColor = System.Drawing.Color.Black
        Me.T_Total_16K.Location = New System.Drawing.Point(766, 23)
        Me.T_Total_16K.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Total_16K.Name = "T_Total_16K"
        Me.T_Total_16K.ReadOnly = True
        Me.T_Total_16K.Size = New System.Drawing.Size(195, 26)
        Me.T_Total_16K.TabIndex = 1955
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(766, 1)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(115, 20)
        Me.Label7.TabIndex = 1956
        Me.Label7.Text = "TOTAL 16K G"
        '
        'T_Total_8K
        '
        Me.T_Total_8K.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Total_8K.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Total_8K.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Total_8K.ForeColor = System.Drawing.Color.Black
        Me.T_Total_8K.Location = New System.Drawing.Point(538, 86)
        Me.T_Total_8K.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Total_8K.Name = "T_Total_8K"
        Me.T_Total_8K.ReadOnly = True
        Me.T_Total_8K.Size = New System.Drawing.Size(195, 26)
        Me.T_Total_8K.TabIndex = 1953
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(538, 62)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(106, 20)
        Me.Label6.TabIndex = 1954
        Me.Label6.Text = "TOTAL 8K G"
        '
        'T_Total_9K
        '
        Me.T_Total_9K.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Total_9K.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Total_9K.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Total_9K.ForeColor = System.Drawing.Color.Black
        Me.T_Total_9K.Location = New System.Drawing.Point(281, 86)
        Me.T_Total_9K.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Total_9K.Name = "T_Total_9K"
        Me.T_Total_9K.ReadOnly = True
        Me.T_Total_9K.Size = New System.Drawing.Size(195, 26)
        Me.T_Total_9K.TabIndex = 1951
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(281, 67)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(106, 20)
        Me.Label4.TabIndex = 1952
        Me.Label4.Text = "TOTAL 9K G"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.ForeColor = System.Drawing.Color.Black
        Me.Label28.Location = New System.Drawing.Point(281, 125)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(115, 20)
        Me.Label28.TabIndex = 1940
        Me.Label28.Text = "TOTAL 22K G"
        '
        'T_Total_14K
        '
        Me.T_Total_14K.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Total_14K.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Total_14K.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Total_14K.ForeColor = System.Drawing.Color.Black
        Me.T_Total_14K.Location = New System.Drawing.Point(18, 149)
        Me.T_Total_14K.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Total_14K.Name = "T_Total_14K"
        Me.T_Total_14K.ReadOnly = True
        Me.T_Total_14K.Size = New System.Drawing.Size(183, 26)
        Me.T_Total_14K.TabIndex = 1937
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.Black
        Me.Label25.Location = New System.Drawing.Point(18, 125)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(115, 20)
        Me.Label25.TabIndex = 1938
        Me.Label25.Text = "TOTAL 14K G"
        '
        'T_Total_Silver
        '
        Me.T_Total_Silver.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Total_Silver.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Total_Silver.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Total_Silver.ForeColor = System.Drawing.Color.Black
        Me.T_Total_Silver.Location = New System.Drawing.Point(18, 26)
        Me.T_Total_Silver.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Total_Silver.Name = "T_Total_Silver"
        Me.T_Total_Silver.ReadOnly = True
        Me.T_Total_Silver.Size = New System.Drawing.Size(195, 26)
        Me.T_Total_Silver.TabIndex = 1935
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.Black
        Me.Label24.Location = New System.Drawing.Point(18, 2)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(145, 20)
        Me.Label24.TabIndex = 1936
        Me.Label24.Text = "TOTAL SILVER G"
        '
        'T_Total_Qty
        '
        Me.T_Total_Qty.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Total_Qty.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Total_Qty.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Total_Qty.ForeColor = System.Drawing.Color.Black
        Me.T_Total_Qty.Location = New System.Drawing.Point(1256, 86)
        Me.T_Total_Qty.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Total_Qty.Name = "T_Total_Qty"
        Me.T_Total_Qty.ReadOnly = True
        Me.T_Total_Qty.Size = New System.Drawing.Size(189, 26)
        Me.T_Total_Qty.TabIndex = 1933
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.Black
        Me.Label18.Location = New System.Drawing.Point(1256, 67)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(101, 20)
        Me.Label18.TabIndex = 1934
        Me.Label18.Text = "TOTAL QTY"
        '
        'T_Total_Weight_Equivalent_995
        '
        Me.T_Total_Weight_Equivalent_995.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Total_Weight_Equivalent_995.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Total_Weight_Equivalent_995.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Total_Weight_Equivalent_995.ForeColor = System.Drawing.Color.Black
        Me.T_Total_Weight_Equivalent_995.Location = New System.Drawing.Point(770, 149)
        Me.T_Total_Weight_Equivalent_995.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Total_Weight_Equivalent_995.Name = "T_Total_Weight_Equivalent_995"
        Me.T_Total_Weight_Equivalent_995.ReadOnly = True
        Me.T_Total_Weight_Equivalent_995.Size = New System.Drawing.Size(202, 26)
        Me.T_Total_Weight_Equivalent_995.TabIndex = 1931
        Me.T_Total_Weight_Equivalent_995.Visible = False
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(770, 130)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(146, 20)
        Me.Label11.TabIndex = 1932
        Me.Label11.Text = "EQUIVALENT 995"
        Me.Label11.Visible = False
        '
        'T_Total_Labor_Cost_Price
        '
        Me.T_Total_Labor_Cost_Price.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Total_Labor_Cost_Price.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Total_Labor_Cost_Price.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Total_Labor_Cost_Price.ForeColor = System.Drawing.Color.Black
        Me.T_Total_Labor_Cost_Price.Location = New System.Drawing.Point(1256, 26)
        Me.T_Total_Labor_Cost_Price.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Total_Labor_Cost_Price.Name = "T_Total_Labor_Cost_Price"
        Me.T_Total_Labor_Cost_Price.ReadOnly = True
        Me.T_Total_Labor_Cost_Price.Size = New System.Drawing.Size(189, 26)
        Me.T_Total_Labor_Cost_Price.TabIndex = 1929
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(1256, 2)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(177, 20)
        Me.Label12.TabIndex = 1930
        Me.Label12.Text = "TOTAL LABOR COST"
        '
        'T_Total_18K
        '
        Me.T_Total_18K.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Total_18K.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Total_18K.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Total_18K.ForeColor = System.Drawing.Color.Black
        Me.T_Total_18K.Location = New System.Drawing.Point(18, 86)
        Me.T_Total_18K.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Total_18K.Name = "T_Total_18K"
        Me.T_Total_18K.ReadOnly = True
        Me.T_Total_18K.Size = New System.Drawing.Size(195, 26)
        Me.T_Total_18K.TabIndex = 1927
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Location = New System.Drawing.Point(18, 67)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(115, 20)
        Me.Label15.TabIndex = 1928
        Me.Label15.Text = "TOTAL 18K G"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.Color.Black
        Me.Label29.Location = New System.Drawing.Point(22, 15)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(101, 20)
        Me.Label29.TabIndex = 2031
        Me.Label29.Text = "CATEGORY"
        '
        'CB_S_Category
        '
        Me.CB_S_Category.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_S_Category.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_S_Category.ForeColor = System.Drawing.Color.Black
        Me.CB_S_Category.FormattingEnabled = True
        Me.CB_S_Category.Location = New System.Drawing.Point(25, 38)
        Me.CB_S_Category.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CB_S_Category.Name = "CB_S_Category"
        Me.CB_S_Category.Size = New System.Drawing.Size(397, 28)
        Me.CB_S_Category.TabIndex = 2028
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.Black
        Me.Label23.Location = New System.Drawing.Point(261, 79)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(93, 20)
        Me.Label23.TabIndex = 2030
        Me.Label23.Text = "BARCODE"
        '
        'T_Barcode
        '
        Me.T_Barcode.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Barcode.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Barcode.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Barcode.ForeColor = System.Drawing.Color.Black
        Me.T_Barcode.Location = New System.Drawing.Point(264, 102)
        Me.T_Barcode.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Barcode.Name = "T_Barcode"
        Me.T_Barcode.Size = New System.Drawing.Size(158, 26)
        Me.T_Barcode.TabIndex = 2029
        '
        'Button5
        '
        Me.Button5.BackColor = System.Drawing.Color.Gray
        Me.Button5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button5.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.Button5.FlatAppearance.BorderSize = 0
        Me.Button5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button5.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button5.ForeColor = System.Drawing.Color.White
        Me.Button5.Location = New System.Drawing.Point(1505, 905)
        Me.Button5.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(219, 54)
        Me.Button5.TabIndex = 2036
        Me.Button5.Text = "Close"
        Me.Button5.UseVisualStyleBackColor = False
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.Gray
        Me.Button1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.Button1.FlatAppearance.BorderSize = 0
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.White
        Me.Button1.Location = New System.Drawing.Point(1284, 145)
        Me.Button1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(219, 54)
        Me.Button1.TabIndex = 2037
        Me.Button1.Text = "LOAD DETAILED REPORT"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'L_Warehouse
        '
        Me.L_Warehouse.AutoSize = True
        Me.L_Warehouse.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Warehouse.ForeColor = System.Drawing.Color.Black
        Me.L_Warehouse.Location = New System.Drawing.Point(29, 77)
        Me.L_Warehouse.Name = "L_Warehouse"
        Me.L_Warehouse.Size = New System.Drawing.Size(119, 20)
        Me.L_Warehouse.TabIndex = 18688
        Me.L_Warehouse.Text = "WAREHOUSE"
        '
        'CB_Warehouse
        '
        Me.CB_Warehouse.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.CB_Warehouse.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Warehouse.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Warehouse.ForeColor = System.Drawing.Color.Black
        Me.CB_Warehouse.FormattingEnabled = True
        Me.CB_Warehouse.Location = New System.Drawing.Point(25, 100)
        Me.CB_Warehouse.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CB_Warehouse.Name = "CB_Warehouse"
        Me.CB_Warehouse.Size = New System.Drawing.Size(199, 28)
        Me.CB_Warehouse.TabIndex = 18689
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(481, 14)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(151, 20)
        Me.Label5.TabIndex = 18690
        Me.Label5.Text = "INVENTORY TYPE"
        '
        'CB_INVENTORY_TYPE
        '
        Me.CB_INVENTORY_TYPE.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.CB_INVENTORY_TYPE.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_INVENTORY_TYPE.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_INVENTORY_TYPE.ForeColor = System.Drawing.Color.Black
        Me.CB_INVENTORY_TYPE.FormattingEnabled = True
        Me.CB_INVENTORY_TYPE.Items.AddRange(New Object() {"Purchase Order", "Diamond PO", "Production"})
        Me.CB_INVENTORY_TYPE.Location = New System.Drawing.Point(477, 37)
        Me.CB_INVENTORY_TYPE.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CB_INVENTORY_TYPE.Name = "CB_INVENTORY_TYPE"
        Me.CB_INVENTORY_TYPE.Size = New System.Drawing.Size(199, 28)
        Me.CB_INVENTORY_TYPE.TabIndex = 18691
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(481, 79)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(91, 20)
        Me.Label10.TabIndex = 18692
        Me.Label10.Text = "SUPPLIER"
        '
        'CB_Supplier
        '
        Me.CB_Supplier.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.CB_Supplier.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Supplier.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Supplier.ForeColor = System.Drawing.Color.Black
        Me.CB_Supplier.FormattingEnabled = True
        Me.CB_Supplier.Items.AddRange(New Object() {"Purchase Order", "Diamond PO", "Production"})
        Me.CB_Supplier.Location = New System.Drawing.Point(477, 102)
        Me.CB_Supplier.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CB_Supplier.Name = "CB_Supplier"
        Me.CB_Supplier.Size = New System.Drawing.Size(199, 28)
        Me.CB_Supplier.TabIndex = 18693
        '
        'CB_Collection
        '
        Me.CB_Collection.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Collection.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Collection.ForeColor = System.Drawing.Color.Black
        Me.CB_Collection.FormattingEnabled = True
        Me.CB_Collection.Location = New System.Drawing.Point(705, 37)
        Me.CB_Collection.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CB_Collection.Name = "CB_Collection"
        Me.CB_Collection.Size = New System.Drawing.Size(231, 28)
        Me.CB_Collection.TabIndex = 18772
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.ForeColor = System.Drawing.Color.Black
        Me.Label45.Location = New System.Drawing.Point(704, 14)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(116, 20)
        Me.Label45.TabIndex = 18771
        Me.Label45.Text = "COLLECTION"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Location = New System.Drawing.Point(987, 14)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(157, 20)
        Me.Label13.TabIndex = 18774
        Me.Label13.Text = "BARCODE PREFIX"
        '
        'T_Barcode_Prefix
        '
        Me.T_Barcode_Prefix.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Barcode_Prefix.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Barcode_Prefix.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Barcode_Prefix.ForeColor = System.Drawing.Color.Black
        Me.T_Barcode_Prefix.Location = New System.Drawing.Point(990, 37)
        Me.T_Barcode_Prefix.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Barcode_Prefix.Name = "T_Barcode_Prefix"
        Me.T_Barcode_Prefix.Size = New System.Drawing.Size(219, 26)
        Me.T_Barcode_Prefix.TabIndex = 18773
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
        Me.Button2.Location = New System.Drawing.Point(984, 143)
        Me.Button2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(219, 54)
        Me.Button2.TabIndex = 18775
        Me.Button2.Text = "LOAD REPORT"
        Me.Button2.UseVisualStyleBackColor = False
        '
        'DG
        '
        Me.DG.BackgroundColor = System.Drawing.Color.White
        Me.DG.ColumnHeadersHeight = 29
        Me.DG.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1})
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DG.DefaultCellStyle = DataGridViewCellStyle1
        Me.DG.Location = New System.Drawing.Point(26, 220)
        Me.DG.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.DG.Name = "DG"
        Me.DG.RowHeadersVisible = False
        Me.DG.RowHeadersWidth = 51
        Me.DG.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DG.Size = New System.Drawing.Size(1488, 552)
        Me.DG.TabIndex = 18777
        '
        'Column1
        '
        Me.Column1.HeaderText = "Select"
        Me.Column1.MinimumWidth = 6
        Me.Column1.Name = "Column1"
        Me.Column1.Width = 125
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
        Me.Button3.Location = New System.Drawing.Point(1505, 813)
        Me.Button3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(219, 54)
        Me.Button3.TabIndex = 18778
        Me.Button3.Text = "PRINT REPORT"
        Me.Button3.UseVisualStyleBackColor = False
        '
        'CB_SHOW_IMAGES
        '
        Me.CB_SHOW_IMAGES.BackColor = System.Drawing.Color.Gray
        Me.CB_SHOW_IMAGES.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB_SHOW_IMAGES.ForeColor = System.Drawing.Color.White
        Me.CB_SHOW_IMAGES.Location = New System.Drawing.Point(1327, 47)
        Me.CB_SHOW_IMAGES.Margin = New System.Windows.Forms.Padding(6, 4, 6, 4)
        Me.CB_SHOW_IMAGES.Name = "CB_SHOW_IMAGES"
        Me.CB_SHOW_IMAGES.Size = New System.Drawing.Size(176, 24)
        Me.CB_SHOW_IMAGES.TabIndex = 18779
        Me.CB_SHOW_IMAGES.Text = "SHOW IMAGES"
        Me.CB_SHOW_IMAGES.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.CB_SHOW_IMAGES.UseVisualStyleBackColor = True
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.CB_Category_Filter)
        Me.Panel3.Controls.Add(Me.DG_Validation_category)
        Me.Panel3.Controls.Add(Me.BP_Add_Multiple_Categories)
        Me.Panel3.Controls.Add(Me.Label14)
        Me.Panel3.Location = New System.Drawing.Point(1525, 37)
        Me.Panel3.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(375, 195)
        Me.Panel3.TabIndex = 18802
        '
        'CB_Category_Filter
        '
        Me.CB_Category_Filter.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Category_Filter.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Category_Filter.ForeColor = System.Drawing.Color.Black
        Me.CB_Category_Filter.FormattingEnabled = True
        Me.CB_Category_Filter.Location = New System.Drawing.Point(119, 16)
        Me.CB_Category_Filter.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_Category_Filter.Name = "CB_Category_Filter"
        Me.CB_Category_Filter.Size = New System.Drawing.Size(199, 28)
        Me.CB_Category_Filter.TabIndex = 18643
        '
        'DG_Validation_category
        '
        Me.DG_Validation_category.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.ColumnHeader
        Me.DG_Validation_category.BackgroundColor = System.Drawing.Color.White
        Me.DG_Validation_category.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG_Validation_category.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewButtonColumn2, Me.ID, Me.Category})
        Me.DG_Validation_category.Location = New System.Drawing.Point(4, 62)
        Me.DG_Validation_category.Margin = New System.Windows.Forms.Padding(4)
        Me.DG_Validation_category.Name = "DG_Validation_category"
        Me.DG_Validation_category.RowHeadersVisible = False
        Me.DG_Validation_category.RowHeadersWidth = 51
        Me.DG_Validation_category.RowTemplate.Height = 35
        Me.DG_Validation_category.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DG_Validation_category.Size = New System.Drawing.Size(359, 116)
        Me.DG_Validation_category.TabIndex = 18642
        '
        'DataGridViewButtonColumn2
        '
        Me.DataGridViewButtonColumn2.HeaderText = "Delete"
        Me.DataGridViewButtonColumn2.MinimumWidth = 6
        Me.DataGridViewButtonColumn2.Name = "DataGridViewButtonColumn2"
        Me.DataGridViewButtonColumn2.Text = ""
        Me.DataGridViewButtonColumn2.Width = 55
        '
        'ID
        '
        Me.ID.HeaderText = "ID"
        Me.ID.MinimumWidth = 6
        Me.ID.Name = "ID"
        Me.ID.Width = 50
        '
        'Category
        '
        Me.Category.HeaderText = "Category"
        Me.Category.MinimumWidth = 6
        Me.Category.Name = "Category"
        Me.Category.Width = 94
        '
        'BP_Add_Multiple_Categories
        '
        Me.BP_Add_Multiple_Categories.BackgroundImage = My.Resources.Resources.Microsoft_Fluentui_Emoji_Mono_Plus_72
        Me.BP_Add_Multiple_Categories.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BP_Add_Multiple_Categories.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.BP_Add_Multiple_Categories.FlatAppearance.BorderSize = 0
        Me.BP_Add_Multiple_Categories.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BP_Add_Multiple_Categories.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BP_Add_Multiple_Categories.ForeColor = System.Drawing.Color.Black
        Me.BP_Add_Multiple_Categories.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BP_Add_Multiple_Categories.Location = New System.Drawing.Point(325, 10)
        Me.BP_Add_Multiple_Categories.Margin = New System.Windows.Forms.Padding(4)
        Me.BP_Add_Multiple_Categories.Name = "BP_Add_Multiple_Categories"
        Me.BP_Add_Multiple_Categories.Size = New System.Drawing.Size(38, 39)
        Me.BP_Add_Multiple_Categories.TabIndex = 18639
        Me.BP_Add_Multiple_Categories.UseVisualStyleBackColor = True
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!)
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.Location = New System.Drawing.Point(4, 21)
        Me.Label14.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(101, 20)
        Me.Label14.TabIndex = 18641
        Me.Label14.Text = "CATEGORY"
        '
        'CB_Exclude_Filetered_Suppliers
        '
        Me.CB_Exclude_Filetered_Suppliers.AutoSize = True
        Me.CB_Exclude_Filetered_Suppliers.BackColor = System.Drawing.Color.Gray
        Me.CB_Exclude_Filetered_Suppliers.ForeColor = System.Drawing.Color.White
        Me.CB_Exclude_Filetered_Suppliers.Location = New System.Drawing.Point(1524, 11)
        Me.CB_Exclude_Filetered_Suppliers.Name = "CB_Exclude_Filetered_Suppliers"
        Me.CB_Exclude_Filetered_Suppliers.Size = New System.Drawing.Size(226, 21)
        Me.CB_Exclude_Filetered_Suppliers.TabIndex = 18803
        Me.CB_Exclude_Filetered_Suppliers.Text = "Load Filtered Categories Below"
        Me.CB_Exclude_Filetered_Suppliers.UseVisualStyleBackColor = True
        '
        'CB_Location
        '
        Me.CB_Location.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Location.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB_Location.ForeColor = System.Drawing.Color.Black
        Me.CB_Location.FormattingEnabled = True
        Me.CB_Location.Location = New System.Drawing.Point(705, 101)
        Me.CB_Location.Margin = New System.Windows.Forms.Padding(5)
        Me.CB_Location.Name = "CB_Location"
        Me.CB_Location.Size = New System.Drawing.Size(229, 27)
        Me.CB_Location.TabIndex = 18804
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Black
        Me.Label16.Location = New System.Drawing.Point(705, 77)
        Me.Label16.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(94, 20)
        Me.Label16.TabIndex = 18805
        Me.Label16.Text = "LOCATION"
        '
        'B_Maintenance
        '
        Me.B_Maintenance.BackColor = System.Drawing.Color.Gray
        Me.B_Maintenance.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Maintenance.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Maintenance.FlatAppearance.BorderSize = 0
        Me.B_Maintenance.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Maintenance.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Maintenance.ForeColor = System.Drawing.Color.White
        Me.B_Maintenance.Location = New System.Drawing.Point(1533, 238)
        Me.B_Maintenance.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.B_Maintenance.Name = "B_Maintenance"
        Me.B_Maintenance.Size = New System.Drawing.Size(143, 54)
        Me.B_Maintenance.TabIndex = 18806
        Me.B_Maintenance.Text = "Inventory Maintenance"
        Me.B_Maintenance.UseVisualStyleBackColor = False
        '
        'B_Validation
        '
        Me.B_Validation.BackColor = System.Drawing.Color.Gray
        Me.B_Validation.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Validation.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Validation.FlatAppearance.BorderSize = 0
        Me.B_Validation.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Validation.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Validation.ForeColor = System.Drawing.Color.White
        Me.B_Validation.Location = New System.Drawing.Point(1711, 238)
        Me.B_Validation.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.B_Validation.Name = "B_Validation"
        Me.B_Validation.Size = New System.Drawing.Size(143, 54)
        Me.B_Validation.TabIndex = 18807
        Me.B_Validation.Text = "Inventory Validation"
        Me.B_Validation.UseVisualStyleBackColor = False
        '
        'CB_Pending
        '
        Me.CB_Pending.BackColor = System.Drawing.Color.Gray
        Me.CB_Pending.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB_Pending.ForeColor = System.Drawing.Color.White
        Me.CB_Pending.Location = New System.Drawing.Point(1327, 13)
        Me.CB_Pending.Margin = New System.Windows.Forms.Padding(6, 4, 6, 4)
        Me.CB_Pending.Name = "CB_Pending"
        Me.CB_Pending.Size = New System.Drawing.Size(176, 24)
        Me.CB_Pending.TabIndex = 18808
        Me.CB_Pending.Text = "Pending Items Only"
        Me.CB_Pending.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.CB_Pending.UseVisualStyleBackColor = True
        '
        'CB_Sort_By
        '
        Me.CB_Sort_By.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Sort_By.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB_Sort_By.ForeColor = System.Drawing.Color.Black
        Me.CB_Sort_By.FormattingEnabled = True
        Me.CB_Sort_By.Items.AddRange(New Object() {"Barcode Ascending", "Barcode Descending", "Weight Ascending", "Weight Descending"})
        Me.CB_Sort_By.Location = New System.Drawing.Point(705, 172)
        Me.CB_Sort_By.Margin = New System.Windows.Forms.Padding(5)
        Me.CB_Sort_By.Name = "CB_Sort_By"
        Me.CB_Sort_By.Size = New System.Drawing.Size(229, 27)
        Me.CB_Sort_By.TabIndex = 18809
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Black
        Me.Label17.Location = New System.Drawing.Point(705, 148)
        Me.Label17.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(65, 20)
        Me.Label17.TabIndex = 18810
        Me.Label17.Text = "Sort By"
        '
        'CB_Qty_Positive
        '
        Me.CB_Qty_Positive.BackColor = System.Drawing.Color.Gray
        Me.CB_Qty_Positive.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB_Qty_Positive.ForeColor = System.Drawing.Color.White
        Me.CB_Qty_Positive.Location = New System.Drawing.Point(1327, 84)
        Me.CB_Qty_Positive.Margin = New System.Windows.Forms.Padding(6, 4, 6, 4)
        Me.CB_Qty_Positive.Name = "CB_Qty_Positive"
        Me.CB_Qty_Positive.Size = New System.Drawing.Size(176, 24)
        Me.CB_Qty_Positive.TabIndex = 18811
        Me.CB_Qty_Positive.Text = "Stock Qty > 0"
        Me.CB_Qty_Positive.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.CB_Qty_Positive.UseVisualStyleBackColor = True
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.Black
        Me.Label19.Location = New System.Drawing.Point(261, 150)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(165, 20)
        Me.Label19.TabIndex = 18813
        Me.Label19.Text = "External Ref Number"
        '
        'T_External_Ref_Number
        '
        Me.T_External_Ref_Number.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_External_Ref_Number.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_External_Ref_Number.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_External_Ref_Number.ForeColor = System.Drawing.Color.Black
        Me.T_External_Ref_Number.Location = New System.Drawing.Point(264, 173)
        Me.T_External_Ref_Number.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_External_Ref_Number.Name = "T_External_Ref_Number"
        Me.T_External_Ref_Number.Size = New System.Drawing.Size(158, 26)
        Me.T_External_Ref_Number.TabIndex = 18812
        '
        'Frm_Operations_Inventory_Validation_Report
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1909, 1018)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.T_External_Ref_Number)
        Me.Controls.Add(Me.CB_Qty_Positive)
        Me.Controls.Add(Me.CB_Sort_By)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.CB_Pending)
        Me.Controls.Add(Me.B_Validation)
        Me.Controls.Add(Me.B_Maintenance)
        Me.Controls.Add(Me.CB_Location)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.CB_Exclude_Filetered_Suppliers)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.CB_SHOW_IMAGES)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.DG)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.T_Barcode_Prefix)
        Me.Controls.Add(Me.CB_Collection)
        Me.Controls.Add(Me.Label45)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.CB_Supplier)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.CB_INVENTORY_TYPE)
        Me.Controls.Add(Me.L_Warehouse)
        Me.Controls.Add(Me.CB_Warehouse)
        Me.Controls.Add(Me.DG_TEMP)
        Me.Controls.Add(Me.Button5)
        Me.Controls.Add(Me.P_Gold)
        Me.Controls.Add(Me.Label29)
        Me.Controls.Add(Me.CB_S_Category)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.T_Barcode)
        Me.Controls.Add(Me.Button1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "Frm_Operations_Inventory_Validation_Report"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Inventory Validation Report"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.DG_TEMP, System.ComponentModel.ISupportInitialize).EndInit()
        Me.P_Gold.ResumeLayout(False)
        Me.P_Gold.PerformLayout()
        CType(Me.DG, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        CType(Me.DG_Validation_category, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents T_Total_CS As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents T_Total_MD As TextBox
    Friend WithEvents DG_TEMP As DataGridView
    Friend WithEvents Label2 As Label
    Friend WithEvents T_Total_OD As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents T_Total_24K As TextBox
    Friend WithEvents T_Total_21K As TextBox
    Friend WithEvents Label26 As Label
    Friend WithEvents Button5 As Button
    Friend WithEvents Label27 As Label
    Friend WithEvents T_Total_22K As TextBox
    Friend WithEvents P_Gold As Panel
    Friend WithEvents Label28 As Label
    Friend WithEvents T_Total_14K As TextBox
    Friend WithEvents Label25 As Label
    Friend WithEvents T_Total_Silver As TextBox
    Friend WithEvents Label24 As Label
    Friend WithEvents T_Total_Qty As TextBox
    Friend WithEvents Label18 As Label
    Friend WithEvents T_Total_Weight_Equivalent_995 As TextBox
    Friend WithEvents Label11 As Label
    Friend WithEvents T_Total_Labor_Cost_Price As TextBox
    Friend WithEvents Label12 As Label
    Friend WithEvents T_Total_18K As TextBox
    Friend WithEvents Label15 As Label
    Friend WithEvents Label29 As Label
    Friend WithEvents CB_S_Category As ComboBox
    Friend WithEvents Label23 As Label
    Friend WithEvents T_Barcode As TextBox
    Friend WithEvents Button1 As Button
    Friend WithEvents L_Warehouse As Label
    Friend WithEvents CB_Warehouse As ComboBox
    Friend WithEvents T_Total_9K As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents CB_INVENTORY_TYPE As ComboBox
    Friend WithEvents T_Total_17K As TextBox
    Friend WithEvents Label9 As Label
    Friend WithEvents T_Total_10K As TextBox
    Friend WithEvents Label8 As Label
    Friend WithEvents T_Total_16K As TextBox
    Friend WithEvents Label7 As Label
    Friend WithEvents T_Total_8K As TextBox
    Friend WithEvents Label6 As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents CB_Supplier As ComboBox
    Friend WithEvents CB_Collection As ComboBox
    Friend WithEvents Label45 As Label
    Friend WithEvents Label13 As Label
    Friend WithEvents T_Barcode_Prefix As TextBox
    Friend WithEvents Button2 As Button
    Friend WithEvents DG As DataGridView
    Friend WithEvents Button3 As Button
    Friend WithEvents CB_SHOW_IMAGES As CheckBox
    Friend WithEvents Panel3 As Panel
    Friend WithEvents CB_Category_Filter As ComboBox
    Friend WithEvents DG_Validation_category As DataGridView
    Friend WithEvents BP_Add_Multiple_Categories As Button
    Friend WithEvents Label14 As Label
    Friend WithEvents CB_Exclude_Filetered_Suppliers As CheckBox
    Friend WithEvents DataGridViewButtonColumn2 As DataGridViewButtonColumn
    Friend WithEvents ID As DataGridViewTextBoxColumn
    Friend WithEvents Category As DataGridViewTextBoxColumn
    Friend WithEvents CB_Location As ComboBox
    Friend WithEvents Label16 As Label
    Friend WithEvents B_Maintenance As Button
    Friend WithEvents B_Validation As Button
    Friend WithEvents Column1 As DataGridViewButtonColumn
    Friend WithEvents CB_Pending As CheckBox
    Friend WithEvents CB_Sort_By As ComboBox
    Friend WithEvents Label17 As Label
    Friend WithEvents CB_Qty_Positive As CheckBox
    Friend WithEvents Label19 As Label
    Friend WithEvents T_External_Ref_Number As TextBox
End Class
