Partial Class Frm_Accounts_Client_New
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle24 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle25 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle26 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Accounts_Client_New))
        Dim DataGridViewCellStyle43 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle44 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.T_ID = New System.Windows.Forms.TextBox()
        Me.DG = New System.Windows.Forms.DataGridView()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.T_Address = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.T_EMAIL = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.T_Mobile = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.T_Name = New System.Windows.Forms.TextBox()
        Me.L_Client_ID = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.DTP_Active_Date = New System.Windows.Forms.DateTimePicker()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.T_Remarks = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.DTP_DOB = New System.Windows.Forms.DateTimePicker()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.T_Discount = New System.Windows.Forms.TextBox()
        Me.L_Discount = New System.Windows.Forms.Label()
        Me.T_Code = New System.Windows.Forms.TextBox()
        Me.CB_Group = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.T_MOF = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.T_Reference = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.T_Ring_Size = New System.Windows.Forms.TextBox()
        Me.L_Finger_Print = New System.Windows.Forms.Label()
        Me.L_Warehouse = New System.Windows.Forms.Label()
        Me.CB_Warehouse = New System.Windows.Forms.ComboBox()
        Me.DG_Temp = New System.Windows.Forms.DataGridView()
        Me.P_Uploads = New System.Windows.Forms.Panel()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.DG_Gallery = New System.Windows.Forms.DataGridView()
        Me.Column1 = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.T_Description = New System.Windows.Forms.TextBox()
        Me.B_Delete_Document = New System.Windows.Forms.Button()
        Me.B_Upload_Document = New System.Windows.Forms.Button()
        Me.CB_Country = New System.Windows.Forms.ComboBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.T_Instagram = New System.Windows.Forms.TextBox()
        Me.P_Camera_Finger = New System.Windows.Forms.Panel()
        Me.BP_ThumpImp = New System.Windows.Forms.Button()
        Me.P_Finger_Print = New System.Windows.Forms.PictureBox()
        Me.PB_Gallery1 = New System.Windows.Forms.PictureBox()
        Me.BP_Upload_Image = New System.Windows.Forms.Button()
        Me.BP_utton4 = New System.Windows.Forms.Button()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.T_TOWN = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.T_STATE = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.T_POSTCODE = New System.Windows.Forms.TextBox()
        Me.B_Online_Access = New System.Windows.Forms.Button()
        Me.CB_Wholesaler = New System.Windows.Forms.CheckBox()
        Me.CB_Skip_Bill = New System.Windows.Forms.CheckBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.B_Back = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.B_Close1 = New System.Windows.Forms.Button()
        Me.B_Update1 = New System.Windows.Forms.Button()
        Me.B_Delete1 = New System.Windows.Forms.Button()
        Me.B_Save1 = New System.Windows.Forms.Button()
        Me.CB_Bday_Flag = New System.Windows.Forms.CheckBox()
        Me.CB_Block_Client = New System.Windows.Forms.CheckBox()
        Me.CB_Fidelity = New System.Windows.Forms.CheckBox()
        Me.VirtualServerModeSource1 = New DevExpress.Data.VirtualServerModeSource(Me.components)
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.T_Default_Loss_Percentage = New System.Windows.Forms.TextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.T_Default_Labor_Per_Gram = New System.Windows.Forms.TextBox()
        Me.BP_Add = New System.Windows.Forms.Button()
        Me.T_Secondary_Name = New System.Windows.Forms.TextBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.T_Secondary_Mobile = New System.Windows.Forms.TextBox()
        Me.DG_Client_Secondary_List = New System.Windows.Forms.DataGridView()
        Me.DataGridViewButtonColumn1 = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.DTP_Date = New System.Windows.Forms.DateTimePicker()
        Me.CB_Type = New System.Windows.Forms.ComboBox()
        Me.DG_Client_Anniversay_List = New System.Windows.Forms.DataGridView()
        Me.DataGridViewButtonColumn2 = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.BP_Add_2 = New System.Windows.Forms.Button()
        CType(Me.DG, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DG_Temp, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.P_Uploads.SuspendLayout()
        CType(Me.DG_Gallery, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.P_Camera_Finger.SuspendLayout()
        CType(Me.P_Finger_Print, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB_Gallery1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VirtualServerModeSource1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DG_Client_Secondary_List, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.DG_Client_Anniversay_List, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'T_ID
        '
        Me.T_ID.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_ID.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_ID.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_ID.ForeColor = System.Drawing.Color.Black
        Me.T_ID.Location = New System.Drawing.Point(55, 39)
        Me.T_ID.Margin = New System.Windows.Forms.Padding(5)
        Me.T_ID.Name = "T_ID"
        Me.T_ID.Size = New System.Drawing.Size(346, 26)
        Me.T_ID.TabIndex = 1801
        '
        'DG
        '
        Me.DG.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG.Location = New System.Drawing.Point(1776, 300)
        Me.DG.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.DG.Name = "DG"
        Me.DG.RowHeadersWidth = 51
        Me.DG.Size = New System.Drawing.Size(39, 65)
        Me.DG.TabIndex = 179
        Me.DG.Visible = False
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(475, 236)
        Me.Label8.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(142, 20)
        Me.Label8.TabIndex = 178
        Me.Label8.Text = "ADDRESS LINE1"
        '
        'T_Address
        '
        Me.T_Address.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Address.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Address.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Address.ForeColor = System.Drawing.Color.Black
        Me.T_Address.Location = New System.Drawing.Point(475, 260)
        Me.T_Address.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Address.Multiline = True
        Me.T_Address.Name = "T_Address"
        Me.T_Address.Size = New System.Drawing.Size(329, 27)
        Me.T_Address.TabIndex = 9
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(55, 162)
        Me.Label6.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(59, 20)
        Me.Label6.TabIndex = 175
        Me.Label6.Text = "EMAIL"
        '
        'T_EMAIL
        '
        Me.T_EMAIL.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_EMAIL.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_EMAIL.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_EMAIL.ForeColor = System.Drawing.Color.Black
        Me.T_EMAIL.Location = New System.Drawing.Point(55, 188)
        Me.T_EMAIL.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_EMAIL.Name = "T_EMAIL"
        Me.T_EMAIL.Size = New System.Drawing.Size(341, 26)
        Me.T_EMAIL.TabIndex = 6
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(475, 78)
        Me.Label5.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(73, 20)
        Me.Label5.TabIndex = 173
        Me.Label5.Text = "MOBILE"
        '
        'T_Mobile
        '
        Me.T_Mobile.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Mobile.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Mobile.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Mobile.ForeColor = System.Drawing.Color.Black
        Me.T_Mobile.Location = New System.Drawing.Point(475, 103)
        Me.T_Mobile.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Mobile.Name = "T_Mobile"
        Me.T_Mobile.Size = New System.Drawing.Size(329, 26)
        Me.T_Mobile.TabIndex = 3
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(55, 87)
        Me.Label1.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(121, 20)
        Me.Label1.TabIndex = 170
        Me.Label1.Text = "CLIENT NAME"
        '
        'T_Name
        '
        Me.T_Name.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Name.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Name.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Name.ForeColor = System.Drawing.Color.Black
        Me.T_Name.Location = New System.Drawing.Point(55, 110)
        Me.T_Name.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Name.Name = "T_Name"
        Me.T_Name.Size = New System.Drawing.Size(341, 26)
        Me.T_Name.TabIndex = 2
        '
        'L_Client_ID
        '
        Me.L_Client_ID.AutoSize = True
        Me.L_Client_ID.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Client_ID.ForeColor = System.Drawing.Color.Black
        Me.L_Client_ID.Location = New System.Drawing.Point(55, 15)
        Me.L_Client_ID.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.L_Client_ID.Name = "L_Client_ID"
        Me.L_Client_ID.Size = New System.Drawing.Size(90, 20)
        Me.L_Client_ID.TabIndex = 270
        Me.L_Client_ID.Text = "CLIENT ID"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Black
        Me.Label17.Location = New System.Drawing.Point(475, 9)
        Me.Label17.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(118, 20)
        Me.Label17.TabIndex = 271
        Me.Label17.Text = "ACTIVE DATE"
        '
        'DTP_Active_Date
        '
        Me.DTP_Active_Date.CalendarForeColor = System.Drawing.Color.Navy
        Me.DTP_Active_Date.CalendarTitleForeColor = System.Drawing.Color.Navy
        Me.DTP_Active_Date.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTP_Active_Date.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTP_Active_Date.Location = New System.Drawing.Point(475, 34)
        Me.DTP_Active_Date.Margin = New System.Windows.Forms.Padding(5)
        Me.DTP_Active_Date.Name = "DTP_Active_Date"
        Me.DTP_Active_Date.Size = New System.Drawing.Size(255, 26)
        Me.DTP_Active_Date.TabIndex = 272
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(837, 236)
        Me.Label10.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(274, 20)
        Me.Label10.TabIndex = 1815
        Me.Label10.Text = "Remarks (Double Click To Enlarge)"
        '
        'T_Remarks
        '
        Me.T_Remarks.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Remarks.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Remarks.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Remarks.ForeColor = System.Drawing.Color.Black
        Me.T_Remarks.Location = New System.Drawing.Point(837, 260)
        Me.T_Remarks.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Remarks.Multiline = True
        Me.T_Remarks.Name = "T_Remarks"
        Me.T_Remarks.Size = New System.Drawing.Size(237, 104)
        Me.T_Remarks.TabIndex = 8
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Red
        Me.Label4.Location = New System.Drawing.Point(413, 116)
        Me.Label4.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(16, 20)
        Me.Label4.TabIndex = 1818
        Me.Label4.Text = "*"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Red
        Me.Label11.Location = New System.Drawing.Point(787, 78)
        Me.Label11.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(16, 20)
        Me.Label11.TabIndex = 1820
        Me.Label11.Text = "*"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label13.Location = New System.Drawing.Point(61, 788)
        Me.Label13.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(190, 20)
        Me.Label13.TabIndex = 1822
        Me.Label13.Text = "* MANDATORY FIELDS"
        '
        'DTP_DOB
        '
        Me.DTP_DOB.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.DTP_DOB.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.DTP_DOB.Location = New System.Drawing.Point(1572, 127)
        Me.DTP_DOB.Margin = New System.Windows.Forms.Padding(5)
        Me.DTP_DOB.Name = "DTP_DOB"
        Me.DTP_DOB.Size = New System.Drawing.Size(179, 26)
        Me.DTP_DOB.TabIndex = 7
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Location = New System.Drawing.Point(1572, 101)
        Me.Label15.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(47, 20)
        Me.Label15.TabIndex = 1831
        Me.Label15.Text = "DOB"
        '
        'T_Discount
        '
        Me.T_Discount.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Discount.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Discount.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Discount.ForeColor = System.Drawing.Color.Black
        Me.T_Discount.Location = New System.Drawing.Point(1572, 260)
        Me.T_Discount.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Discount.Name = "T_Discount"
        Me.T_Discount.Size = New System.Drawing.Size(179, 26)
        Me.T_Discount.TabIndex = 12
        '
        'L_Discount
        '
        Me.L_Discount.AutoSize = True
        Me.L_Discount.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Discount.ForeColor = System.Drawing.Color.Black
        Me.L_Discount.Location = New System.Drawing.Point(1572, 235)
        Me.L_Discount.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.L_Discount.Name = "L_Discount"
        Me.L_Discount.Size = New System.Drawing.Size(96, 20)
        Me.L_Discount.TabIndex = 1834
        Me.L_Discount.Text = "DISCOUNT"
        '
        'T_Code
        '
        Me.T_Code.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Code.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Code.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Code.ForeColor = System.Drawing.Color.Black
        Me.T_Code.Location = New System.Drawing.Point(837, 187)
        Me.T_Code.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Code.Name = "T_Code"
        Me.T_Code.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.T_Code.Size = New System.Drawing.Size(237, 26)
        Me.T_Code.TabIndex = 4
        '
        'CB_Group
        '
        Me.CB_Group.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Group.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB_Group.ForeColor = System.Drawing.Color.Black
        Me.CB_Group.FormattingEnabled = True
        Me.CB_Group.Location = New System.Drawing.Point(1567, 188)
        Me.CB_Group.Margin = New System.Windows.Forms.Padding(5)
        Me.CB_Group.Name = "CB_Group"
        Me.CB_Group.Size = New System.Drawing.Size(184, 27)
        Me.CB_Group.TabIndex = 10
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(1572, 162)
        Me.Label3.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(70, 20)
        Me.Label3.TabIndex = 1838
        Me.Label3.Text = "GROUP"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(837, 73)
        Me.Label12.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(50, 20)
        Me.Label12.TabIndex = 1841
        Me.Label12.Text = "TAX#"
        '
        'T_MOF
        '
        Me.T_MOF.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_MOF.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_MOF.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_MOF.ForeColor = System.Drawing.Color.Black
        Me.T_MOF.Location = New System.Drawing.Point(837, 98)
        Me.T_MOF.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_MOF.Name = "T_MOF"
        Me.T_MOF.Size = New System.Drawing.Size(237, 26)
        Me.T_MOF.TabIndex = 5
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(55, 314)
        Me.Label7.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(111, 20)
        Me.Label7.TabIndex = 1896
        Me.Label7.Text = "REFERENCE"
        '
        'T_Reference
        '
        Me.T_Reference.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Reference.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Reference.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Reference.ForeColor = System.Drawing.Color.Black
        Me.T_Reference.Location = New System.Drawing.Point(55, 338)
        Me.T_Reference.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Reference.Name = "T_Reference"
        Me.T_Reference.Size = New System.Drawing.Size(341, 26)
        Me.T_Reference.TabIndex = 1895
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(55, 236)
        Me.Label9.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(90, 20)
        Me.Label9.TabIndex = 1899
        Me.Label9.Text = "RING SIZE"
        '
        'T_Ring_Size
        '
        Me.T_Ring_Size.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Ring_Size.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Ring_Size.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Ring_Size.ForeColor = System.Drawing.Color.Black
        Me.T_Ring_Size.Location = New System.Drawing.Point(55, 260)
        Me.T_Ring_Size.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Ring_Size.Name = "T_Ring_Size"
        Me.T_Ring_Size.Size = New System.Drawing.Size(341, 26)
        Me.T_Ring_Size.TabIndex = 1898
        '
        'L_Finger_Print
        '
        Me.L_Finger_Print.AutoSize = True
        Me.L_Finger_Print.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Finger_Print.ForeColor = System.Drawing.Color.Black
        Me.L_Finger_Print.Location = New System.Drawing.Point(21, 37)
        Me.L_Finger_Print.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.L_Finger_Print.Name = "L_Finger_Print"
        Me.L_Finger_Print.Size = New System.Drawing.Size(214, 20)
        Me.L_Finger_Print.TabIndex = 18644
        Me.L_Finger_Print.Text = "ADD FINGERPRINT HERE"
        '
        'L_Warehouse
        '
        Me.L_Warehouse.AutoSize = True
        Me.L_Warehouse.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Warehouse.ForeColor = System.Drawing.Color.Black
        Me.L_Warehouse.Location = New System.Drawing.Point(837, 7)
        Me.L_Warehouse.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.L_Warehouse.Name = "L_Warehouse"
        Me.L_Warehouse.Size = New System.Drawing.Size(119, 20)
        Me.L_Warehouse.TabIndex = 18686
        Me.L_Warehouse.Text = "WAREHOUSE"
        '
        'CB_Warehouse
        '
        Me.CB_Warehouse.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.CB_Warehouse.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Warehouse.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Warehouse.ForeColor = System.Drawing.Color.Black
        Me.CB_Warehouse.FormattingEnabled = True
        Me.CB_Warehouse.Location = New System.Drawing.Point(837, 32)
        Me.CB_Warehouse.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_Warehouse.Name = "CB_Warehouse"
        Me.CB_Warehouse.Size = New System.Drawing.Size(236, 28)
        Me.CB_Warehouse.TabIndex = 18687
        '
        'DG_Temp
        '
        Me.DG_Temp.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG_Temp.Location = New System.Drawing.Point(1787, 226)
        Me.DG_Temp.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.DG_Temp.Name = "DG_Temp"
        Me.DG_Temp.RowHeadersWidth = 51
        Me.DG_Temp.Size = New System.Drawing.Size(24, 30)
        Me.DG_Temp.TabIndex = 18688
        Me.DG_Temp.Visible = False
        '
        'P_Uploads
        '
        Me.P_Uploads.Controls.Add(Me.Label23)
        Me.P_Uploads.Controls.Add(Me.Label22)
        Me.P_Uploads.Controls.Add(Me.Label21)
        Me.P_Uploads.Controls.Add(Me.DG_Gallery)
        Me.P_Uploads.Controls.Add(Me.T_Description)
        Me.P_Uploads.Controls.Add(Me.B_Delete_Document)
        Me.P_Uploads.Controls.Add(Me.B_Upload_Document)
        Me.P_Uploads.Location = New System.Drawing.Point(444, 508)
        Me.P_Uploads.Margin = New System.Windows.Forms.Padding(5, 2, 5, 2)
        Me.P_Uploads.Name = "P_Uploads"
        Me.P_Uploads.Size = New System.Drawing.Size(748, 300)
        Me.P_Uploads.TabIndex = 18693
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label23.Location = New System.Drawing.Point(271, 273)
        Me.Label23.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(271, 20)
        Me.Label23.TabIndex = 18698
        Me.Label23.Text = "* DOUBLE CLICK ROW TO OPEN"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label22.Location = New System.Drawing.Point(13, 273)
        Me.Label22.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(213, 20)
        Me.Label22.TabIndex = 18696
        Me.Label22.Text = "* CLICK ROW TO SELECT"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.Black
        Me.Label21.Location = New System.Drawing.Point(5, 15)
        Me.Label21.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(162, 20)
        Me.Label21.TabIndex = 18697
        Me.Label21.Text = "FILE DESCRIPTION"
        '
        'DG_Gallery
        '
        Me.DG_Gallery.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.ColumnHeader
        Me.DG_Gallery.BackgroundColor = System.Drawing.Color.White
        Me.DG_Gallery.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle24.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle24.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle24.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle24.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle24.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle24.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle24.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DG_Gallery.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle24
        Me.DG_Gallery.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG_Gallery.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1})
        DataGridViewCellStyle25.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle25.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle25.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle25.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle25.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle25.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle25.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DG_Gallery.DefaultCellStyle = DataGridViewCellStyle25
        Me.DG_Gallery.Location = New System.Drawing.Point(287, 5)
        Me.DG_Gallery.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.DG_Gallery.Name = "DG_Gallery"
        DataGridViewCellStyle26.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle26.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle26.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle26.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle26.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle26.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle26.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DG_Gallery.RowHeadersDefaultCellStyle = DataGridViewCellStyle26
        Me.DG_Gallery.RowHeadersVisible = False
        Me.DG_Gallery.RowHeadersWidth = 51
        Me.DG_Gallery.RowTemplate.Height = 45
        Me.DG_Gallery.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DG_Gallery.Size = New System.Drawing.Size(435, 252)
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
        'T_Description
        '
        Me.T_Description.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Description.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Description.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Description.Location = New System.Drawing.Point(7, 39)
        Me.T_Description.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Description.Multiline = True
        Me.T_Description.Name = "T_Description"
        Me.T_Description.Size = New System.Drawing.Size(267, 59)
        Me.T_Description.TabIndex = 18693
        '
        'B_Delete_Document
        '
        Me.B_Delete_Document.BackColor = System.Drawing.Color.Gray
        Me.B_Delete_Document.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Delete_Document.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.B_Delete_Document.FlatAppearance.BorderSize = 0
        Me.B_Delete_Document.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Delete_Document.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Delete_Document.ForeColor = System.Drawing.Color.White
        Me.B_Delete_Document.Location = New System.Drawing.Point(11, 203)
        Me.B_Delete_Document.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.B_Delete_Document.Name = "B_Delete_Document"
        Me.B_Delete_Document.Size = New System.Drawing.Size(184, 54)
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
        Me.B_Upload_Document.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Upload_Document.ForeColor = System.Drawing.Color.White
        Me.B_Upload_Document.Location = New System.Drawing.Point(11, 119)
        Me.B_Upload_Document.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.B_Upload_Document.Name = "B_Upload_Document"
        Me.B_Upload_Document.Size = New System.Drawing.Size(184, 54)
        Me.B_Upload_Document.TabIndex = 18640
        Me.B_Upload_Document.Text = "UPLOAD"
        Me.B_Upload_Document.UseVisualStyleBackColor = True
        '
        'CB_Country
        '
        Me.CB_Country.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Country.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB_Country.ForeColor = System.Drawing.Color.Black
        Me.CB_Country.FormattingEnabled = True
        Me.CB_Country.Location = New System.Drawing.Point(475, 187)
        Me.CB_Country.Margin = New System.Windows.Forms.Padding(5)
        Me.CB_Country.Name = "CB_Country"
        Me.CB_Country.Size = New System.Drawing.Size(329, 27)
        Me.CB_Country.TabIndex = 18695
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.Location = New System.Drawing.Point(475, 162)
        Me.Label14.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(90, 20)
        Me.Label14.TabIndex = 18696
        Me.Label14.Text = "COUNTRY"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Black
        Me.Label16.Location = New System.Drawing.Point(55, 396)
        Me.Label16.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(107, 20)
        Me.Label16.TabIndex = 18699
        Me.Label16.Text = "INSTAGRAM"
        '
        'T_Instagram
        '
        Me.T_Instagram.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Instagram.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Instagram.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Instagram.ForeColor = System.Drawing.Color.Black
        Me.T_Instagram.Location = New System.Drawing.Point(55, 420)
        Me.T_Instagram.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Instagram.Name = "T_Instagram"
        Me.T_Instagram.Size = New System.Drawing.Size(341, 26)
        Me.T_Instagram.TabIndex = 18698
        '
        'P_Camera_Finger
        '
        Me.P_Camera_Finger.Controls.Add(Me.L_Finger_Print)
        Me.P_Camera_Finger.Controls.Add(Me.BP_ThumpImp)
        Me.P_Camera_Finger.Controls.Add(Me.P_Finger_Print)
        Me.P_Camera_Finger.Controls.Add(Me.PB_Gallery1)
        Me.P_Camera_Finger.Controls.Add(Me.BP_Upload_Image)
        Me.P_Camera_Finger.Controls.Add(Me.BP_utton4)
        Me.P_Camera_Finger.Location = New System.Drawing.Point(39, 453)
        Me.P_Camera_Finger.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.P_Camera_Finger.Name = "P_Camera_Finger"
        Me.P_Camera_Finger.Size = New System.Drawing.Size(363, 332)
        Me.P_Camera_Finger.TabIndex = 18700
        '
        'BP_ThumpImp
        '
        Me.BP_ThumpImp.BackgroundImage = CType(resources.GetObject("BP_ThumpImp.BackgroundImage"), System.Drawing.Image)
        Me.BP_ThumpImp.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BP_ThumpImp.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.BP_ThumpImp.FlatAppearance.BorderSize = 0
        Me.BP_ThumpImp.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BP_ThumpImp.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BP_ThumpImp.ForeColor = System.Drawing.Color.White
        Me.BP_ThumpImp.Location = New System.Drawing.Point(256, 34)
        Me.BP_ThumpImp.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.BP_ThumpImp.Name = "BP_ThumpImp"
        Me.BP_ThumpImp.Size = New System.Drawing.Size(84, 81)
        Me.BP_ThumpImp.TabIndex = 18643
        Me.BP_ThumpImp.UseVisualStyleBackColor = True
        '
        'P_Finger_Print
        '
        Me.P_Finger_Print.BackColor = System.Drawing.Color.White
        Me.P_Finger_Print.BackgroundImage = CType(resources.GetObject("P_Finger_Print.BackgroundImage"), System.Drawing.Image)
        Me.P_Finger_Print.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.P_Finger_Print.Location = New System.Drawing.Point(61, 63)
        Me.P_Finger_Print.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.P_Finger_Print.Name = "P_Finger_Print"
        Me.P_Finger_Print.Size = New System.Drawing.Size(85, 89)
        Me.P_Finger_Print.TabIndex = 18645
        Me.P_Finger_Print.TabStop = False
        Me.P_Finger_Print.Visible = False
        '
        'PB_Gallery1
        '
        Me.PB_Gallery1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PB_Gallery1.Location = New System.Drawing.Point(13, 158)
        Me.PB_Gallery1.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.PB_Gallery1.Name = "PB_Gallery1"
        Me.PB_Gallery1.Size = New System.Drawing.Size(215, 159)
        Me.PB_Gallery1.TabIndex = 18689
        Me.PB_Gallery1.TabStop = False
        '
        'BP_Upload_Image
        '
        Me.BP_Upload_Image.BackColor = System.Drawing.Color.Transparent
        Me.BP_Upload_Image.BackgroundImage = My.Resources.Resources.upload_900
        Me.BP_Upload_Image.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BP_Upload_Image.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.BP_Upload_Image.FlatAppearance.BorderSize = 0
        Me.BP_Upload_Image.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BP_Upload_Image.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BP_Upload_Image.ForeColor = System.Drawing.Color.Black
        Me.BP_Upload_Image.Location = New System.Drawing.Point(263, 158)
        Me.BP_Upload_Image.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.BP_Upload_Image.Name = "BP_Upload_Image"
        Me.BP_Upload_Image.Size = New System.Drawing.Size(77, 71)
        Me.BP_Upload_Image.TabIndex = 18690
        Me.BP_Upload_Image.UseVisualStyleBackColor = False
        '
        'BP_utton4
        '
        Me.BP_utton4.BackgroundImage = My.Resources.Resources.camera_6726
        Me.BP_utton4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BP_utton4.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.BP_utton4.FlatAppearance.BorderSize = 0
        Me.BP_utton4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BP_utton4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BP_utton4.ForeColor = System.Drawing.Color.Black
        Me.BP_utton4.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BP_utton4.Location = New System.Drawing.Point(269, 251)
        Me.BP_utton4.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.BP_utton4.Name = "BP_utton4"
        Me.BP_utton4.Size = New System.Drawing.Size(77, 71)
        Me.BP_utton4.TabIndex = 18691
        Me.BP_utton4.UseVisualStyleBackColor = True
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.Black
        Me.Label18.Location = New System.Drawing.Point(472, 313)
        Me.Label18.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(60, 20)
        Me.Label18.TabIndex = 18702
        Me.Label18.Text = "TOWN"
        '
        'T_TOWN
        '
        Me.T_TOWN.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_TOWN.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_TOWN.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_TOWN.ForeColor = System.Drawing.Color.Black
        Me.T_TOWN.Location = New System.Drawing.Point(472, 338)
        Me.T_TOWN.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_TOWN.Name = "T_TOWN"
        Me.T_TOWN.Size = New System.Drawing.Size(331, 26)
        Me.T_TOWN.TabIndex = 18701
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.Black
        Me.Label19.Location = New System.Drawing.Point(475, 390)
        Me.Label19.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(62, 20)
        Me.Label19.TabIndex = 18704
        Me.Label19.Text = "STATE"
        '
        'T_STATE
        '
        Me.T_STATE.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_STATE.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_STATE.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_STATE.ForeColor = System.Drawing.Color.Black
        Me.T_STATE.Location = New System.Drawing.Point(475, 416)
        Me.T_STATE.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_STATE.Name = "T_STATE"
        Me.T_STATE.Size = New System.Drawing.Size(331, 26)
        Me.T_STATE.TabIndex = 18703
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.Black
        Me.Label20.Location = New System.Drawing.Point(837, 390)
        Me.Label20.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(103, 20)
        Me.Label20.TabIndex = 18706
        Me.Label20.Text = "POSTCODE"
        '
        'T_POSTCODE
        '
        Me.T_POSTCODE.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_POSTCODE.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_POSTCODE.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_POSTCODE.ForeColor = System.Drawing.Color.Black
        Me.T_POSTCODE.Location = New System.Drawing.Point(837, 416)
        Me.T_POSTCODE.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_POSTCODE.Name = "T_POSTCODE"
        Me.T_POSTCODE.Size = New System.Drawing.Size(237, 26)
        Me.T_POSTCODE.TabIndex = 18705
        '
        'B_Online_Access
        '
        Me.B_Online_Access.BackColor = System.Drawing.Color.Gray
        Me.B_Online_Access.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Online_Access.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Online_Access.FlatAppearance.BorderSize = 0
        Me.B_Online_Access.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Online_Access.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Online_Access.ForeColor = System.Drawing.Color.White
        Me.B_Online_Access.Location = New System.Drawing.Point(1565, 396)
        Me.B_Online_Access.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.B_Online_Access.Name = "B_Online_Access"
        Me.B_Online_Access.Size = New System.Drawing.Size(184, 54)
        Me.B_Online_Access.TabIndex = 18708
        Me.B_Online_Access.Text = "ONLINE ACCESS"
        Me.B_Online_Access.UseVisualStyleBackColor = False
        '
        'CB_Wholesaler
        '
        Me.CB_Wholesaler.BackColor = System.Drawing.Color.Gray
        Me.CB_Wholesaler.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CB_Wholesaler.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB_Wholesaler.ForeColor = System.Drawing.Color.White
        Me.CB_Wholesaler.Location = New System.Drawing.Point(1336, 416)
        Me.CB_Wholesaler.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_Wholesaler.Name = "CB_Wholesaler"
        Me.CB_Wholesaler.Size = New System.Drawing.Size(203, 25)
        Me.CB_Wholesaler.TabIndex = 18707
        Me.CB_Wholesaler.Text = "WHOLESALER"
        Me.CB_Wholesaler.UseVisualStyleBackColor = True
        '
        'CB_Skip_Bill
        '
        Me.CB_Skip_Bill.BackColor = System.Drawing.Color.Gray
        Me.CB_Skip_Bill.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CB_Skip_Bill.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB_Skip_Bill.ForeColor = System.Drawing.Color.White
        Me.CB_Skip_Bill.Location = New System.Drawing.Point(1336, 73)
        Me.CB_Skip_Bill.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_Skip_Bill.Name = "CB_Skip_Bill"
        Me.CB_Skip_Bill.Size = New System.Drawing.Size(203, 25)
        Me.CB_Skip_Bill.TabIndex = 18697
        Me.CB_Skip_Bill.Text = "SKIP BILL"
        Me.CB_Skip_Bill.UseVisualStyleBackColor = True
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
        Me.Button1.Location = New System.Drawing.Point(1332, 314)
        Me.Button1.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(203, 54)
        Me.Button1.TabIndex = 18694
        Me.Button1.Text = "NEW SALES ORDER"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'B_Back
        '
        Me.B_Back.BackColor = System.Drawing.Color.Gray
        Me.B_Back.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Back.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Back.FlatAppearance.BorderSize = 0
        Me.B_Back.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Back.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Back.ForeColor = System.Drawing.Color.White
        Me.B_Back.Location = New System.Drawing.Point(1572, 32)
        Me.B_Back.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.B_Back.Name = "B_Back"
        Me.B_Back.Size = New System.Drawing.Size(179, 54)
        Me.B_Back.TabIndex = 18692
        Me.B_Back.Text = "BACK"
        Me.B_Back.UseVisualStyleBackColor = False
        Me.B_Back.Visible = False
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
        Me.Button3.Location = New System.Drawing.Point(1567, 314)
        Me.Button3.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(184, 54)
        Me.Button3.TabIndex = 18646
        Me.Button3.Text = "CLIENT STATEMENT"
        Me.Button3.UseVisualStyleBackColor = False
        '
        'B_Close1
        '
        Me.B_Close1.BackColor = System.Drawing.Color.Gray
        Me.B_Close1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Close1.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Close1.FlatAppearance.BorderSize = 0
        Me.B_Close1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Close1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Close1.ForeColor = System.Drawing.Color.White
        Me.B_Close1.Location = New System.Drawing.Point(1007, 820)
        Me.B_Close1.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.B_Close1.Name = "B_Close1"
        Me.B_Close1.Size = New System.Drawing.Size(184, 54)
        Me.B_Close1.TabIndex = 18642
        Me.B_Close1.Text = "CLOSE"
        Me.B_Close1.UseVisualStyleBackColor = False
        '
        'B_Update1
        '
        Me.B_Update1.BackColor = System.Drawing.Color.Gray
        Me.B_Update1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Update1.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Update1.FlatAppearance.BorderSize = 0
        Me.B_Update1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Update1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Update1.ForeColor = System.Drawing.Color.White
        Me.B_Update1.Location = New System.Drawing.Point(444, 820)
        Me.B_Update1.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.B_Update1.Name = "B_Update1"
        Me.B_Update1.Size = New System.Drawing.Size(184, 54)
        Me.B_Update1.TabIndex = 18641
        Me.B_Update1.Text = "UPDATE"
        Me.B_Update1.UseVisualStyleBackColor = False
        '
        'B_Delete1
        '
        Me.B_Delete1.BackColor = System.Drawing.Color.Gray
        Me.B_Delete1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Delete1.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Delete1.FlatAppearance.BorderSize = 0
        Me.B_Delete1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Delete1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Delete1.ForeColor = System.Drawing.Color.White
        Me.B_Delete1.Location = New System.Drawing.Point(745, 820)
        Me.B_Delete1.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.B_Delete1.Name = "B_Delete1"
        Me.B_Delete1.Size = New System.Drawing.Size(184, 54)
        Me.B_Delete1.TabIndex = 18640
        Me.B_Delete1.Text = "DELETE"
        Me.B_Delete1.UseVisualStyleBackColor = False
        '
        'B_Save1
        '
        Me.B_Save1.BackColor = System.Drawing.Color.Gray
        Me.B_Save1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Save1.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Save1.FlatAppearance.BorderSize = 0
        Me.B_Save1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Save1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Save1.ForeColor = System.Drawing.Color.White
        Me.B_Save1.Location = New System.Drawing.Point(55, 820)
        Me.B_Save1.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.B_Save1.Name = "B_Save1"
        Me.B_Save1.Size = New System.Drawing.Size(184, 54)
        Me.B_Save1.TabIndex = 1988
        Me.B_Save1.Text = "SAVE"
        Me.B_Save1.UseVisualStyleBackColor = False
        '
        'CB_Bday_Flag
        '
        Me.CB_Bday_Flag.BackColor = System.Drawing.Color.Gray
        Me.CB_Bday_Flag.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CB_Bday_Flag.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB_Bday_Flag.ForeColor = System.Drawing.Color.White
        Me.CB_Bday_Flag.Location = New System.Drawing.Point(1336, 123)
        Me.CB_Bday_Flag.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_Bday_Flag.Name = "CB_Bday_Flag"
        Me.CB_Bday_Flag.Size = New System.Drawing.Size(203, 25)
        Me.CB_Bday_Flag.TabIndex = 1897
        Me.CB_Bday_Flag.Text = "BIRTHDAY FLAG"
        Me.CB_Bday_Flag.UseVisualStyleBackColor = True
        '
        'CB_Block_Client
        '
        Me.CB_Block_Client.BackColor = System.Drawing.Color.Gray
        Me.CB_Block_Client.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CB_Block_Client.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB_Block_Client.ForeColor = System.Drawing.Color.White
        Me.CB_Block_Client.Location = New System.Drawing.Point(1336, 32)
        Me.CB_Block_Client.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_Block_Client.Name = "CB_Block_Client"
        Me.CB_Block_Client.Size = New System.Drawing.Size(203, 25)
        Me.CB_Block_Client.TabIndex = 1894
        Me.CB_Block_Client.Text = "BLOCK CLIENT"
        Me.CB_Block_Client.UseVisualStyleBackColor = True
        '
        'CB_Fidelity
        '
        Me.CB_Fidelity.BackColor = System.Drawing.Color.Gray
        Me.CB_Fidelity.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CB_Fidelity.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB_Fidelity.ForeColor = System.Drawing.Color.White
        Me.CB_Fidelity.Location = New System.Drawing.Point(1336, 260)
        Me.CB_Fidelity.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_Fidelity.Name = "CB_Fidelity"
        Me.CB_Fidelity.Size = New System.Drawing.Size(203, 25)
        Me.CB_Fidelity.TabIndex = 11
        Me.CB_Fidelity.Text = "FIDELITY FLAG"
        Me.CB_Fidelity.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.White
        Me.PictureBox1.BackgroundImage = CType(resources.GetObject("PictureBox1.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox1.Location = New System.Drawing.Point(405, 396)
        Me.PictureBox1.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(56, 50)
        Me.PictureBox1.TabIndex = 18692
        Me.PictureBox1.TabStop = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(837, 162)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(268, 20)
        Me.Label2.TabIndex = 18709
        Me.Label2.Text = "CODE (Double Click To Generate)"
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.Gray
        Me.Button2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button2.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.Button2.FlatAppearance.BorderSize = 0
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.ForeColor = System.Drawing.Color.White
        Me.Button2.Location = New System.Drawing.Point(1336, 185)
        Me.Button2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(203, 30)
        Me.Button2.TabIndex = 18710
        Me.Button2.Text = "Print Code"
        Me.Button2.UseVisualStyleBackColor = False
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.Black
        Me.Label24.Location = New System.Drawing.Point(1092, 313)
        Me.Label24.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(195, 20)
        Me.Label24.TabIndex = 18712
        Me.Label24.Text = "Default Loss Percentage"
        '
        'T_Default_Loss_Percentage
        '
        Me.T_Default_Loss_Percentage.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Default_Loss_Percentage.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Default_Loss_Percentage.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Default_Loss_Percentage.ForeColor = System.Drawing.Color.Black
        Me.T_Default_Loss_Percentage.Location = New System.Drawing.Point(1096, 338)
        Me.T_Default_Loss_Percentage.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Default_Loss_Percentage.Name = "T_Default_Loss_Percentage"
        Me.T_Default_Loss_Percentage.Size = New System.Drawing.Size(207, 26)
        Me.T_Default_Loss_Percentage.TabIndex = 18711
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.Black
        Me.Label25.Location = New System.Drawing.Point(1092, 390)
        Me.Label25.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(189, 20)
        Me.Label25.TabIndex = 18714
        Me.Label25.Text = "Default Labor Per Gram"
        '
        'T_Default_Labor_Per_Gram
        '
        Me.T_Default_Labor_Per_Gram.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Default_Labor_Per_Gram.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Default_Labor_Per_Gram.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Default_Labor_Per_Gram.ForeColor = System.Drawing.Color.Black
        Me.T_Default_Labor_Per_Gram.Location = New System.Drawing.Point(1096, 416)
        Me.T_Default_Labor_Per_Gram.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Default_Labor_Per_Gram.Name = "T_Default_Labor_Per_Gram"
        Me.T_Default_Labor_Per_Gram.Size = New System.Drawing.Size(207, 26)
        Me.T_Default_Labor_Per_Gram.TabIndex = 18713
        '
        'BP_Add
        '
        Me.BP_Add.BackgroundImage = My.Resources.Resources.Microsoft_Fluentui_Emoji_Mono_Plus_72
        Me.BP_Add.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BP_Add.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.BP_Add.FlatAppearance.BorderSize = 0
        Me.BP_Add.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BP_Add.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BP_Add.ForeColor = System.Drawing.Color.Black
        Me.BP_Add.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BP_Add.Location = New System.Drawing.Point(280, 7)
        Me.BP_Add.Margin = New System.Windows.Forms.Padding(4)
        Me.BP_Add.Name = "BP_Add"
        Me.BP_Add.Size = New System.Drawing.Size(56, 53)
        Me.BP_Add.TabIndex = 18715
        Me.BP_Add.UseVisualStyleBackColor = True
        '
        'T_Secondary_Name
        '
        Me.T_Secondary_Name.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Secondary_Name.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Secondary_Name.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Secondary_Name.ForeColor = System.Drawing.Color.Black
        Me.T_Secondary_Name.Location = New System.Drawing.Point(77, 7)
        Me.T_Secondary_Name.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Secondary_Name.Name = "T_Secondary_Name"
        Me.T_Secondary_Name.Size = New System.Drawing.Size(195, 26)
        Me.T_Secondary_Name.TabIndex = 18716
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!)
        Me.Label26.ForeColor = System.Drawing.Color.Black
        Me.Label26.Location = New System.Drawing.Point(9, 44)
        Me.Label26.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(58, 20)
        Me.Label26.TabIndex = 18720
        Me.Label26.Text = "Mobile"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!)
        Me.Label27.ForeColor = System.Drawing.Color.Black
        Me.Label27.Location = New System.Drawing.Point(9, 11)
        Me.Label27.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(53, 20)
        Me.Label27.TabIndex = 18717
        Me.Label27.Text = "Name"
        '
        'T_Secondary_Mobile
        '
        Me.T_Secondary_Mobile.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Secondary_Mobile.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Secondary_Mobile.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Secondary_Mobile.ForeColor = System.Drawing.Color.Black
        Me.T_Secondary_Mobile.Location = New System.Drawing.Point(77, 41)
        Me.T_Secondary_Mobile.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Secondary_Mobile.Name = "T_Secondary_Mobile"
        Me.T_Secondary_Mobile.Size = New System.Drawing.Size(195, 26)
        Me.T_Secondary_Mobile.TabIndex = 18719
        '
        'DG_Client_Secondary_List
        '
        Me.DG_Client_Secondary_List.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.ColumnHeader
        Me.DG_Client_Secondary_List.BackgroundColor = System.Drawing.Color.White
        Me.DG_Client_Secondary_List.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DG_Client_Secondary_List.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG_Client_Secondary_List.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewButtonColumn1})
        DataGridViewCellStyle43.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle43.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle43.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle43.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle43.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle43.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle43.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DG_Client_Secondary_List.DefaultCellStyle = DataGridViewCellStyle43
        Me.DG_Client_Secondary_List.Location = New System.Drawing.Point(13, 78)
        Me.DG_Client_Secondary_List.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.DG_Client_Secondary_List.Name = "DG_Client_Secondary_List"
        Me.DG_Client_Secondary_List.RowHeadersVisible = False
        Me.DG_Client_Secondary_List.RowHeadersWidth = 51
        Me.DG_Client_Secondary_List.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DG_Client_Secondary_List.Size = New System.Drawing.Size(323, 271)
        Me.DG_Client_Secondary_List.TabIndex = 18722
        '
        'DataGridViewButtonColumn1
        '
        Me.DataGridViewButtonColumn1.HeaderText = ""
        Me.DataGridViewButtonColumn1.MinimumWidth = 6
        Me.DataGridViewButtonColumn1.Name = "DataGridViewButtonColumn1"
        Me.DataGridViewButtonColumn1.Text = "Delete"
        Me.DataGridViewButtonColumn1.UseColumnTextForButtonValue = True
        Me.DataGridViewButtonColumn1.Width = 25
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.DG_Client_Secondary_List)
        Me.Panel1.Controls.Add(Me.T_Secondary_Mobile)
        Me.Panel1.Controls.Add(Me.Label27)
        Me.Panel1.Controls.Add(Me.Label26)
        Me.Panel1.Controls.Add(Me.T_Secondary_Name)
        Me.Panel1.Controls.Add(Me.BP_Add)
        Me.Panel1.Location = New System.Drawing.Point(1201, 508)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(344, 366)
        Me.Panel1.TabIndex = 18721
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.DTP_Date)
        Me.Panel2.Controls.Add(Me.CB_Type)
        Me.Panel2.Controls.Add(Me.DG_Client_Anniversay_List)
        Me.Panel2.Controls.Add(Me.Label28)
        Me.Panel2.Controls.Add(Me.Label29)
        Me.Panel2.Controls.Add(Me.BP_Add_2)
        Me.Panel2.Location = New System.Drawing.Point(1553, 508)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(344, 366)
        Me.Panel2.TabIndex = 18723
        '
        'DTP_Date
        '
        Me.DTP_Date.Location = New System.Drawing.Point(77, 44)
        Me.DTP_Date.Margin = New System.Windows.Forms.Padding(4)
        Me.DTP_Date.Name = "DTP_Date"
        Me.DTP_Date.Size = New System.Drawing.Size(193, 22)
        Me.DTP_Date.TabIndex = 18724
        '
        'CB_Type
        '
        Me.CB_Type.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.CB_Type.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Type.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Type.ForeColor = System.Drawing.Color.Black
        Me.CB_Type.FormattingEnabled = True
        Me.CB_Type.Location = New System.Drawing.Point(77, 7)
        Me.CB_Type.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_Type.Name = "CB_Type"
        Me.CB_Type.Size = New System.Drawing.Size(195, 28)
        Me.CB_Type.TabIndex = 18724
        '
        'DG_Client_Anniversay_List
        '
        Me.DG_Client_Anniversay_List.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.ColumnHeader
        Me.DG_Client_Anniversay_List.BackgroundColor = System.Drawing.Color.White
        Me.DG_Client_Anniversay_List.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DG_Client_Anniversay_List.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG_Client_Anniversay_List.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewButtonColumn2})
        DataGridViewCellStyle44.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle44.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle44.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle44.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle44.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle44.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle44.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DG_Client_Anniversay_List.DefaultCellStyle = DataGridViewCellStyle44
        Me.DG_Client_Anniversay_List.Location = New System.Drawing.Point(13, 78)
        Me.DG_Client_Anniversay_List.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.DG_Client_Anniversay_List.Name = "DG_Client_Anniversay_List"
        Me.DG_Client_Anniversay_List.RowHeadersVisible = False
        Me.DG_Client_Anniversay_List.RowHeadersWidth = 51
        Me.DG_Client_Anniversay_List.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DG_Client_Anniversay_List.Size = New System.Drawing.Size(323, 271)
        Me.DG_Client_Anniversay_List.TabIndex = 18722
        '
        'DataGridViewButtonColumn2
        '
        Me.DataGridViewButtonColumn2.HeaderText = ""
        Me.DataGridViewButtonColumn2.MinimumWidth = 6
        Me.DataGridViewButtonColumn2.Name = "DataGridViewButtonColumn2"
        Me.DataGridViewButtonColumn2.Text = "Delete"
        Me.DataGridViewButtonColumn2.UseColumnTextForButtonValue = True
        Me.DataGridViewButtonColumn2.Width = 25
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!)
        Me.Label28.ForeColor = System.Drawing.Color.Black
        Me.Label28.Location = New System.Drawing.Point(9, 11)
        Me.Label28.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(45, 20)
        Me.Label28.TabIndex = 18717
        Me.Label28.Text = "Type"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!)
        Me.Label29.ForeColor = System.Drawing.Color.Black
        Me.Label29.Location = New System.Drawing.Point(9, 44)
        Me.Label29.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(45, 20)
        Me.Label29.TabIndex = 18720
        Me.Label29.Text = "Date"
        '
        'BP_Add_2
        '
        Me.BP_Add_2.BackgroundImage = My.Resources.Resources.Microsoft_Fluentui_Emoji_Mono_Plus_72
        Me.BP_Add_2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BP_Add_2.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.BP_Add_2.FlatAppearance.BorderSize = 0
        Me.BP_Add_2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BP_Add_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BP_Add_2.ForeColor = System.Drawing.Color.Black
        Me.BP_Add_2.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BP_Add_2.Location = New System.Drawing.Point(280, 7)
        Me.BP_Add_2.Margin = New System.Windows.Forms.Padding(4)
        Me.BP_Add_2.Name = "BP_Add_2"
        Me.BP_Add_2.Size = New System.Drawing.Size(56, 53)
        Me.BP_Add_2.TabIndex = 18715
        Me.BP_Add_2.UseVisualStyleBackColor = True
        '
        'Frm_Accounts_Client_New
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1712, 922)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Label25)
        Me.Controls.Add(Me.T_Default_Labor_Per_Gram)
        Me.Controls.Add(Me.Label24)
        Me.Controls.Add(Me.T_Default_Loss_Percentage)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.B_Online_Access)
        Me.Controls.Add(Me.CB_Wholesaler)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.T_POSTCODE)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.T_STATE)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.T_TOWN)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.P_Camera_Finger)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.T_Instagram)
        Me.Controls.Add(Me.CB_Skip_Bill)
        Me.Controls.Add(Me.CB_Country)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.P_Uploads)
        Me.Controls.Add(Me.B_Back)
        Me.Controls.Add(Me.DG_Temp)
        Me.Controls.Add(Me.L_Warehouse)
        Me.Controls.Add(Me.CB_Warehouse)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.B_Close1)
        Me.Controls.Add(Me.B_Update1)
        Me.Controls.Add(Me.B_Delete1)
        Me.Controls.Add(Me.B_Save1)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.T_Ring_Size)
        Me.Controls.Add(Me.CB_Bday_Flag)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.T_Reference)
        Me.Controls.Add(Me.CB_Block_Client)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.T_MOF)
        Me.Controls.Add(Me.CB_Group)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.T_Code)
        Me.Controls.Add(Me.L_Discount)
        Me.Controls.Add(Me.T_Discount)
        Me.Controls.Add(Me.CB_Fidelity)
        Me.Controls.Add(Me.DTP_DOB)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.T_Remarks)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.DTP_Active_Date)
        Me.Controls.Add(Me.L_Client_ID)
        Me.Controls.Add(Me.T_ID)
        Me.Controls.Add(Me.DG)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.T_Address)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.T_EMAIL)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.T_Mobile)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.T_Name)
        Me.ForeColor = System.Drawing.Color.Black
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.Name = "Frm_Accounts_Client_New"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Accounts -> Client -> New"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.DG, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DG_Temp, System.ComponentModel.ISupportInitialize).EndInit()
        Me.P_Uploads.ResumeLayout(False)
        Me.P_Uploads.PerformLayout()
        CType(Me.DG_Gallery, System.ComponentModel.ISupportInitialize).EndInit()
        Me.P_Camera_Finger.ResumeLayout(False)
        Me.P_Camera_Finger.PerformLayout()
        CType(Me.P_Finger_Print, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB_Gallery1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VirtualServerModeSource1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DG_Client_Secondary_List, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.DG_Client_Anniversay_List, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
