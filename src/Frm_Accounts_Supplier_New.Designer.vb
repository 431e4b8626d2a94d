<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class Frm_Accounts_Supplier_New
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
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Accounts_Supplier_New))
        Me.Label3 = New System.Windows.Forms.Label()
        Me.T_MOF = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.T_Remarks = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.DTP_Active_Date = New System.Windows.Forms.DateTimePicker()
        Me.L_Supplier_ID = New System.Windows.Forms.Label()
        Me.T_S_ID = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.T_Name = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.T_Phone = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.T_Address = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.T_EMAIL = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.T_Mobile = New System.Windows.Forms.TextBox()
        Me.DG = New System.Windows.Forms.DataGridView()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.B_Close = New System.Windows.Forms.Button()
        Me.B_Update = New System.Windows.Forms.Button()
        Me.B_Delete = New System.Windows.Forms.Button()
        Me.B_Save = New System.Windows.Forms.Button()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.DG_Gallery = New System.Windows.Forms.DataGridView()
        Me.Column1 = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.T_Description = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.B_Delete_Document = New System.Windows.Forms.Button()
        Me.B_Upload_Document = New System.Windows.Forms.Button()
        Me.CB_Production_Loss_Benefit = New System.Windows.Forms.CheckBox()
        Me.RB_Primary = New System.Windows.Forms.RadioButton()
        Me.RB_Secondary = New System.Windows.Forms.RadioButton()
        Me.P_Currency = New System.Windows.Forms.Panel()
        Me.CB_MANUFACTURER = New System.Windows.Forms.CheckBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.BP_Load_Client = New System.Windows.Forms.Button()
        Me.T_Account_Name = New System.Windows.Forms.TextBox()
        Me.P_Link_Client_Account = New System.Windows.Forms.Panel()
        Me.B_Remove_Link = New System.Windows.Forms.Button()
        CType(Me.DG, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        CType(Me.DG_Gallery, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.P_Currency.SuspendLayout()
        Me.P_Link_Client_Account.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(679, 146)
        Me.Label3.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(61, 20)
        Me.Label3.TabIndex = 1827
        Me.Label3.Text = "MOF#"
        '
        'T_MOF
        '
        Me.T_MOF.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_MOF.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_MOF.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_MOF.ForeColor = System.Drawing.Color.Black
        Me.T_MOF.Location = New System.Drawing.Point(683, 169)
        Me.T_MOF.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_MOF.Name = "T_MOF"
        Me.T_MOF.Size = New System.Drawing.Size(332, 26)
        Me.T_MOF.TabIndex = 5
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(54, 270)
        Me.Label10.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(95, 20)
        Me.Label10.TabIndex = 1826
        Me.Label10.Text = "REMARKS"
        '
        'T_Remarks
        '
        Me.T_Remarks.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Remarks.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Remarks.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Remarks.ForeColor = System.Drawing.Color.Black
        Me.T_Remarks.Location = New System.Drawing.Point(54, 293)
        Me.T_Remarks.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Remarks.Multiline = True
        Me.T_Remarks.Name = "T_Remarks"
        Me.T_Remarks.Size = New System.Drawing.Size(961, 54)
        Me.T_Remarks.TabIndex = 8
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Black
        Me.Label17.Location = New System.Drawing.Point(679, 9)
        Me.Label17.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(125, 20)
        Me.Label17.TabIndex = 1823
        Me.Label17.Text = "ACTIVE DATE"
        '
        'DTP_Active_Date
        '
        Me.DTP_Active_Date.CalendarForeColor = System.Drawing.Color.Navy
        Me.DTP_Active_Date.CalendarTitleForeColor = System.Drawing.Color.Navy
        Me.DTP_Active_Date.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTP_Active_Date.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTP_Active_Date.Location = New System.Drawing.Point(683, 32)
        Me.DTP_Active_Date.Margin = New System.Windows.Forms.Padding(5)
        Me.DTP_Active_Date.Name = "DTP_Active_Date"
        Me.DTP_Active_Date.Size = New System.Drawing.Size(332, 26)
        Me.DTP_Active_Date.TabIndex = 1824
        '
        'L_Supplier_ID
        '
        Me.L_Supplier_ID.AutoSize = True
        Me.L_Supplier_ID.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Supplier_ID.ForeColor = System.Drawing.Color.Black
        Me.L_Supplier_ID.Location = New System.Drawing.Point(54, 10)
        Me.L_Supplier_ID.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.L_Supplier_ID.Name = "L_Supplier_ID"
        Me.L_Supplier_ID.Size = New System.Drawing.Size(119, 20)
        Me.L_Supplier_ID.TabIndex = 1822
        Me.L_Supplier_ID.Text = "SUPPLIER ID"
        '
        'T_S_ID
        '
        Me.T_S_ID.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_S_ID.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_S_ID.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_S_ID.ForeColor = System.Drawing.Color.Black
        Me.T_S_ID.Location = New System.Drawing.Point(54, 35)
        Me.T_S_ID.Margin = New System.Windows.Forms.Padding(5)
        Me.T_S_ID.Name = "T_S_ID"
        Me.T_S_ID.Size = New System.Drawing.Size(330, 26)
        Me.T_S_ID.TabIndex = 1825
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(54, 76)
        Me.Label1.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(152, 20)
        Me.Label1.TabIndex = 1821
        Me.Label1.Text = "SUPPLIER NAME"
        '
        'T_Name
        '
        Me.T_Name.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Name.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Name.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Name.ForeColor = System.Drawing.Color.Black
        Me.T_Name.Location = New System.Drawing.Point(54, 100)
        Me.T_Name.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Name.Name = "T_Name"
        Me.T_Name.Size = New System.Drawing.Size(332, 26)
        Me.T_Name.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(54, 145)
        Me.Label2.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(188, 20)
        Me.Label2.TabIndex = 1839
        Me.Label2.Text = "PHONE (PERSONAL)"
        '
        'T_Phone
        '
        Me.T_Phone.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Phone.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Phone.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Phone.ForeColor = System.Drawing.Color.Black
        Me.T_Phone.Location = New System.Drawing.Point(54, 169)
        Me.T_Phone.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Phone.Name = "T_Phone"
        Me.T_Phone.Size = New System.Drawing.Size(332, 26)
        Me.T_Phone.TabIndex = 4
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(679, 207)
        Me.Label8.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(93, 20)
        Me.Label8.TabIndex = 1838
        Me.Label8.Text = "ADDRESS"
        '
        'T_Address
        '
        Me.T_Address.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Address.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Address.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Address.ForeColor = System.Drawing.Color.Black
        Me.T_Address.Location = New System.Drawing.Point(683, 230)
        Me.T_Address.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Address.Multiline = True
        Me.T_Address.Name = "T_Address"
        Me.T_Address.Size = New System.Drawing.Size(332, 54)
        Me.T_Address.TabIndex = 7
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(54, 207)
        Me.Label6.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(65, 20)
        Me.Label6.TabIndex = 1837
        Me.Label6.Text = "EMAIL"
        '
        'T_EMAIL
        '
        Me.T_EMAIL.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_EMAIL.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_EMAIL.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_EMAIL.ForeColor = System.Drawing.Color.Black
        Me.T_EMAIL.Location = New System.Drawing.Point(54, 230)
        Me.T_EMAIL.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_EMAIL.Name = "T_EMAIL"
        Me.T_EMAIL.Size = New System.Drawing.Size(332, 26)
        Me.T_EMAIL.TabIndex = 6
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(679, 80)
        Me.Label5.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(152, 20)
        Me.Label5.TabIndex = 1836
        Me.Label5.Text = "PHONE NUMBER"
        '
        'T_Mobile
        '
        Me.T_Mobile.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Mobile.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Mobile.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Mobile.ForeColor = System.Drawing.Color.Black
        Me.T_Mobile.Location = New System.Drawing.Point(683, 107)
        Me.T_Mobile.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Mobile.Name = "T_Mobile"
        Me.T_Mobile.Size = New System.Drawing.Size(332, 26)
        Me.T_Mobile.TabIndex = 3
        '
        'DG
        '
        Me.DG.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG.Location = New System.Drawing.Point(1109, 393)
        Me.DG.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.DG.Name = "DG"
        Me.DG.RowHeadersWidth = 51
        Me.DG.Size = New System.Drawing.Size(53, 65)
        Me.DG.TabIndex = 1840
        Me.DG.Visible = False
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label13.Location = New System.Drawing.Point(969, 732)
        Me.Label13.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(201, 20)
        Me.Label13.TabIndex = 1842
        Me.Label13.Text = "* MANDATORY FIELDS"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Red
        Me.Label4.Location = New System.Drawing.Point(403, 107)
        Me.Label4.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(16, 20)
        Me.Label4.TabIndex = 1841
        Me.Label4.Text = "*"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Red
        Me.Label9.Location = New System.Drawing.Point(1025, 113)
        Me.Label9.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(16, 20)
        Me.Label9.TabIndex = 1844
        Me.Label9.Text = "*"
        '
        'B_Close
        '
        Me.B_Close.BackColor = System.Drawing.Color.Gray
        Me.B_Close.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Close.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Close.FlatAppearance.BorderSize = 0
        Me.B_Close.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Close.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Close.ForeColor = System.Drawing.Color.White
        Me.B_Close.Location = New System.Drawing.Point(903, 786)
        Me.B_Close.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.B_Close.Name = "B_Close"
        Me.B_Close.Size = New System.Drawing.Size(185, 66)
        Me.B_Close.TabIndex = 18650
        Me.B_Close.Text = "CLOSE"
        Me.B_Close.UseVisualStyleBackColor = False
        '
        'B_Update
        '
        Me.B_Update.BackColor = System.Drawing.Color.Gray
        Me.B_Update.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Update.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Update.FlatAppearance.BorderSize = 0
        Me.B_Update.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Update.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Update.ForeColor = System.Drawing.Color.White
        Me.B_Update.Location = New System.Drawing.Point(391, 786)
        Me.B_Update.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.B_Update.Name = "B_Update"
        Me.B_Update.Size = New System.Drawing.Size(185, 66)
        Me.B_Update.TabIndex = 18649
        Me.B_Update.Text = "UPDATE"
        Me.B_Update.UseVisualStyleBackColor = False
        '
        'B_Delete
        '
        Me.B_Delete.BackColor = System.Drawing.Color.Gray
        Me.B_Delete.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Delete.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Delete.FlatAppearance.BorderSize = 0
        Me.B_Delete.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Delete.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Delete.ForeColor = System.Drawing.Color.White
        Me.B_Delete.Location = New System.Drawing.Point(586, 786)
        Me.B_Delete.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.B_Delete.Name = "B_Delete"
        Me.B_Delete.Size = New System.Drawing.Size(185, 66)
        Me.B_Delete.TabIndex = 18648
        Me.B_Delete.Text = "DELETE"
        Me.B_Delete.UseVisualStyleBackColor = False
        '
        'B_Save
        '
        Me.B_Save.BackColor = System.Drawing.Color.Gray
        Me.B_Save.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Save.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Save.FlatAppearance.BorderSize = 0
        Me.B_Save.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Save.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Save.ForeColor = System.Drawing.Color.White
        Me.B_Save.Location = New System.Drawing.Point(49, 786)
        Me.B_Save.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.B_Save.Name = "B_Save"
        Me.B_Save.Size = New System.Drawing.Size(185, 66)
        Me.B_Save.TabIndex = 18647
        Me.B_Save.Text = "SAVE"
        Me.B_Save.UseVisualStyleBackColor = False
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.DG_Gallery)
        Me.Panel2.Controls.Add(Me.Label23)
        Me.Panel2.Controls.Add(Me.Label22)
        Me.Panel2.Controls.Add(Me.T_Description)
        Me.Panel2.Controls.Add(Me.Label21)
        Me.Panel2.Controls.Add(Me.B_Delete_Document)
        Me.Panel2.Controls.Add(Me.B_Upload_Document)
        Me.Panel2.Location = New System.Drawing.Point(55, 354)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(5, 2, 5, 2)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1045, 370)
        Me.Panel2.TabIndex = 18694
        '
        'DG_Gallery
        '
        Me.DG_Gallery.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.ColumnHeader
        Me.DG_Gallery.BackgroundColor = System.Drawing.Color.White
        Me.DG_Gallery.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle11.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle11.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle11.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle11.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle11.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DG_Gallery.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle11
        Me.DG_Gallery.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG_Gallery.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1})
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle12.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle12.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle12.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle12.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle12.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DG_Gallery.DefaultCellStyle = DataGridViewCellStyle12
        Me.DG_Gallery.Location = New System.Drawing.Point(336, 5)
        Me.DG_Gallery.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.DG_Gallery.Name = "DG_Gallery"
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle13.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle13.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle13.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle13.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle13.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DG_Gallery.RowHeadersDefaultCellStyle = DataGridViewCellStyle13
        Me.DG_Gallery.RowHeadersVisible = False
        Me.DG_Gallery.RowHeadersWidth = 51
        Me.DG_Gallery.RowTemplate.Height = 45
        Me.DG_Gallery.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DG_Gallery.Size = New System.Drawing.Size(688, 361)
        Me.DG_Gallery.TabIndex = 18695
        '
        'Column1
        '
        Me.Column1.HeaderText = ""
        Me.Column1.MinimumWidth = 6
        Me.Column1.Name = "Column1"
        Me.Column1.Text = "SELECT"
        Me.Column1.UseColumnTextForButtonValue = True
        Me.Column1.Width = 25
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label23.Location = New System.Drawing.Point(13, 321)
        Me.Label23.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(287, 20)
        Me.Label23.TabIndex = 18694
        Me.Label23.Text = "* DOUBLE CLICK ROW TO OPEN"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label22.Location = New System.Drawing.Point(13, 290)
        Me.Label22.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(227, 20)
        Me.Label22.TabIndex = 18692
        Me.Label22.Text = "* CLICK ROW TO SELECT"
        '
        'T_Description
        '
        Me.T_Description.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Description.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Description.Location = New System.Drawing.Point(7, 39)
        Me.T_Description.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Description.Multiline = True
        Me.T_Description.Name = "T_Description"
        Me.T_Description.Size = New System.Drawing.Size(267, 58)
        Me.T_Description.TabIndex = 18693
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.Black
        Me.Label21.Location = New System.Drawing.Point(5, 15)
        Me.Label21.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(174, 20)
        Me.Label21.TabIndex = 18692
        Me.Label21.Text = "FILE DESCRIPTION"
        '
        'B_Delete_Document
        '
        Me.B_Delete_Document.BackColor = System.Drawing.Color.Gray
        Me.B_Delete_Document.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Delete_Document.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.B_Delete_Document.FlatAppearance.BorderSize = 0
        Me.B_Delete_Document.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Delete_Document.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Delete_Document.ForeColor = System.Drawing.Color.White
        Me.B_Delete_Document.Location = New System.Drawing.Point(9, 205)
        Me.B_Delete_Document.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.B_Delete_Document.Name = "B_Delete_Document"
        Me.B_Delete_Document.Size = New System.Drawing.Size(185, 66)
        Me.B_Delete_Document.TabIndex = 18641
        Me.B_Delete_Document.Text = "DELETE"
        Me.B_Delete_Document.UseVisualStyleBackColor = True
        Me.B_Delete_Document.Visible = False
        '
        'B_Upload_Document
        '
        Me.B_Upload_Document.BackColor = System.Drawing.Color.Gray
        Me.B_Upload_Document.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Upload_Document.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.B_Upload_Document.FlatAppearance.BorderSize = 0
        Me.B_Upload_Document.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Upload_Document.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Upload_Document.ForeColor = System.Drawing.Color.White
        Me.B_Upload_Document.Location = New System.Drawing.Point(9, 124)
        Me.B_Upload_Document.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.B_Upload_Document.Name = "B_Upload_Document"
        Me.B_Upload_Document.Size = New System.Drawing.Size(185, 66)
        Me.B_Upload_Document.TabIndex = 18640
        Me.B_Upload_Document.Text = "UPLOAD"
        Me.B_Upload_Document.UseVisualStyleBackColor = True
        '
        'CB_Production_Loss_Benefit
        '
        Me.CB_Production_Loss_Benefit.BackColor = System.Drawing.Color.Gray
        Me.CB_Production_Loss_Benefit.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CB_Production_Loss_Benefit.Checked = True
        Me.CB_Production_Loss_Benefit.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CB_Production_Loss_Benefit.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB_Production_Loss_Benefit.ForeColor = System.Drawing.Color.White
        Me.CB_Production_Loss_Benefit.Location = New System.Drawing.Point(55, 732)
        Me.CB_Production_Loss_Benefit.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_Production_Loss_Benefit.Name = "CB_Production_Loss_Benefit"
        Me.CB_Production_Loss_Benefit.Size = New System.Drawing.Size(300, 32)
        Me.CB_Production_Loss_Benefit.TabIndex = 18695
        Me.CB_Production_Loss_Benefit.Text = "PRODUCT LOSS BENEFIT"
        Me.CB_Production_Loss_Benefit.UseVisualStyleBackColor = True
        '
        'RB_Primary
        '
        Me.RB_Primary.BackgroundImage = CType(resources.GetObject("RB_Primary.BackgroundImage"), System.Drawing.Image)
        Me.RB_Primary.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.RB_Primary.Checked = True
        Me.RB_Primary.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RB_Primary.ForeColor = System.Drawing.Color.White
        Me.RB_Primary.Location = New System.Drawing.Point(9, 8)
        Me.RB_Primary.Name = "RB_Primary"
        Me.RB_Primary.Size = New System.Drawing.Size(280, 31)
        Me.RB_Primary.TabIndex = 18696
        Me.RB_Primary.TabStop = True
        Me.RB_Primary.Text = "PRIMARY CURRENCY"
        Me.RB_Primary.UseVisualStyleBackColor = True
        '
        'RB_Secondary
        '
        Me.RB_Secondary.BackgroundImage = CType(resources.GetObject("RB_Secondary.BackgroundImage"), System.Drawing.Image)
        Me.RB_Secondary.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.RB_Secondary.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RB_Secondary.ForeColor = System.Drawing.Color.White
        Me.RB_Secondary.Location = New System.Drawing.Point(9, 58)
        Me.RB_Secondary.Name = "RB_Secondary"
        Me.RB_Secondary.Size = New System.Drawing.Size(280, 31)
        Me.RB_Secondary.TabIndex = 18697
        Me.RB_Secondary.Text = "SECONDARY CURRENCY"
        Me.RB_Secondary.UseVisualStyleBackColor = True
        '
        'P_Currency
        '
        Me.P_Currency.Controls.Add(Me.RB_Primary)
        Me.P_Currency.Controls.Add(Me.RB_Secondary)
        Me.P_Currency.Location = New System.Drawing.Point(1109, 27)
        Me.P_Currency.Name = "P_Currency"
        Me.P_Currency.Size = New System.Drawing.Size(304, 100)
        Me.P_Currency.TabIndex = 18698
        '
        'CB_MANUFACTURER
        '
        Me.CB_MANUFACTURER.BackColor = System.Drawing.Color.Gray
        Me.CB_MANUFACTURER.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CB_MANUFACTURER.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB_MANUFACTURER.ForeColor = System.Drawing.Color.White
        Me.CB_MANUFACTURER.Location = New System.Drawing.Point(401, 732)
        Me.CB_MANUFACTURER.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_MANUFACTURER.Name = "CB_MANUFACTURER"
        Me.CB_MANUFACTURER.Size = New System.Drawing.Size(370, 32)
        Me.CB_MANUFACTURER.TabIndex = 18699
        Me.CB_MANUFACTURER.Text = "EMPLOYEE / MANUFACTURER"
        Me.CB_MANUFACTURER.UseVisualStyleBackColor = True
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.Black
        Me.Label19.Location = New System.Drawing.Point(30, 21)
        Me.Label19.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(244, 20)
        Me.Label19.TabIndex = 18702
        Me.Label19.Text = "LINK TO CLIENT ACCOUNT"
        '
        'BP_Load_Client
        '
        Me.BP_Load_Client.BackColor = System.Drawing.Color.Transparent
        Me.BP_Load_Client.BackgroundImage = CType(resources.GetObject("BP_Load_Client.BackgroundImage"), System.Drawing.Image)
        Me.BP_Load_Client.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BP_Load_Client.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BP_Load_Client.FlatAppearance.BorderSize = 0
        Me.BP_Load_Client.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BP_Load_Client.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BP_Load_Client.ForeColor = System.Drawing.Color.Black
        Me.BP_Load_Client.Location = New System.Drawing.Point(314, 3)
        Me.BP_Load_Client.Margin = New System.Windows.Forms.Padding(4)
        Me.BP_Load_Client.Name = "BP_Load_Client"
        Me.BP_Load_Client.Size = New System.Drawing.Size(51, 36)
        Me.BP_Load_Client.TabIndex = 18700
        Me.BP_Load_Client.UseVisualStyleBackColor = False
        '
        'T_Account_Name
        '
        Me.T_Account_Name.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Account_Name.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Account_Name.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Account_Name.ForeColor = System.Drawing.Color.Black
        Me.T_Account_Name.Location = New System.Drawing.Point(24, 47)
        Me.T_Account_Name.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Account_Name.Name = "T_Account_Name"
        Me.T_Account_Name.ReadOnly = True
        Me.T_Account_Name.Size = New System.Drawing.Size(369, 28)
        Me.T_Account_Name.TabIndex = 18701
        Me.T_Account_Name.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'P_Link_Client_Account
        '
        Me.P_Link_Client_Account.Controls.Add(Me.B_Remove_Link)
        Me.P_Link_Client_Account.Controls.Add(Me.T_Account_Name)
        Me.P_Link_Client_Account.Controls.Add(Me.Label19)
        Me.P_Link_Client_Account.Controls.Add(Me.BP_Load_Client)
        Me.P_Link_Client_Account.Location = New System.Drawing.Point(1094, 190)
        Me.P_Link_Client_Account.Name = "P_Link_Client_Account"
        Me.P_Link_Client_Account.Size = New System.Drawing.Size(421, 157)
        Me.P_Link_Client_Account.TabIndex = 18703
        '
        'B_Remove_Link
        '
        Me.B_Remove_Link.BackColor = System.Drawing.Color.Gray
        Me.B_Remove_Link.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Remove_Link.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.B_Remove_Link.FlatAppearance.BorderSize = 0
        Me.B_Remove_Link.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Remove_Link.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Remove_Link.ForeColor = System.Drawing.Color.White
        Me.B_Remove_Link.Location = New System.Drawing.Point(24, 96)
        Me.B_Remove_Link.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.B_Remove_Link.Name = "B_Remove_Link"
        Me.B_Remove_Link.Size = New System.Drawing.Size(369, 39)
        Me.B_Remove_Link.TabIndex = 18696
        Me.B_Remove_Link.Text = "Remove Link"
        Me.B_Remove_Link.UseVisualStyleBackColor = True
        '
        'Frm_Accounts_Supplier_New
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1564, 927)
        Me.Controls.Add(Me.P_Link_Client_Account)
        Me.Controls.Add(Me.CB_MANUFACTURER)
        Me.Controls.Add(Me.P_Currency)
        Me.Controls.Add(Me.CB_Production_Loss_Benefit)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.B_Close)
        Me.Controls.Add(Me.B_Update)
        Me.Controls.Add(Me.B_Delete)
        Me.Controls.Add(Me.B_Save)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.DG)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.T_Phone)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.T_Address)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.T_EMAIL)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.T_Mobile)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.T_MOF)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.T_Remarks)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.DTP_Active_Date)
        Me.Controls.Add(Me.L_Supplier_ID)
        Me.Controls.Add(Me.T_S_ID)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.T_Name)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.Name = "Frm_Accounts_Supplier_New"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Accounts Supplier New"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.DG, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.DG_Gallery, System.ComponentModel.ISupportInitialize).EndInit()
        Me.P_Currency.ResumeLayout(False)
        Me.P_Link_Client_Account.ResumeLayout(False)
        Me.P_Link_Client_Account.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label3 As Label
    Friend WithEvents T_MOF As TextBox
    Friend WithEvents Label10 As Label
    Friend WithEvents T_Remarks As TextBox
    Friend WithEvents Label17 As Label
    Friend WithEvents DTP_Active_Date As DateTimePicker
    Friend WithEvents L_Supplier_ID As Label
    Friend WithEvents T_S_ID As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents T_Name As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents T_Phone As TextBox
    Friend WithEvents Label8 As Label
    Friend WithEvents T_Address As TextBox
    Friend WithEvents Label6 As Label
    Friend WithEvents T_EMAIL As TextBox
    Friend WithEvents Label5 As Label
    Friend WithEvents T_Mobile As TextBox
    Friend WithEvents DG As DataGridView
    Friend WithEvents Label13 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents B_Close As Button
    Friend WithEvents B_Update As Button
    Friend WithEvents B_Delete As Button
    Friend WithEvents B_Save As Button
    Friend WithEvents Panel2 As Panel
    Friend WithEvents DG_Gallery As DataGridView
    Friend WithEvents Column1 As DataGridViewButtonColumn
    Friend WithEvents Label23 As Label
    Friend WithEvents Label22 As Label
    Friend WithEvents T_Description As TextBox
    Friend WithEvents Label21 As Label
    Friend WithEvents B_Delete_Document As Button
    Friend WithEvents B_Upload_Document As Button
    Friend WithEvents CB_Production_Loss_Benefit As CheckBox
    Friend WithEvents RB_Primary As RadioButton
    Friend WithEvents RB_Secondary As RadioButton
    Friend WithEvents P_Currency As Panel
    Friend WithEvents CB_MANUFACTURER As CheckBox
    Friend WithEvents Label19 As Label
    Friend WithEvents BP_Load_Client As Button
    Friend WithEvents T_Account_Name As TextBox
    Friend WithEvents P_Link_Client_Account As Panel
    Friend WithEvents B_Remove_Link As Button
End Class
