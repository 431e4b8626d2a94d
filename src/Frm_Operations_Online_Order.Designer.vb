<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Operations_Online_Order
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Operations_Online_Order))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.T_Mobile = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.T_Address = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.T_Client_Name = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.CB_Status = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.P_Details = New System.Windows.Forms.Panel()
        Me.CB_Discount = New System.Windows.Forms.CheckBox()
        Me.CB_Chain_Type = New System.Windows.Forms.ComboBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.T_Description = New System.Windows.Forms.TextBox()
        Me.CB_SIZE = New System.Windows.Forms.ComboBox()
        Me.CB_Color = New System.Windows.Forms.ComboBox()
        Me.PB_Image = New System.Windows.Forms.PictureBox()
        Me.B_Update = New System.Windows.Forms.Button()
        Me.BP_Capture_Image = New System.Windows.Forms.Button()
        Me.B_Delete = New System.Windows.Forms.Button()
        Me.B_Add = New System.Windows.Forms.Button()
        Me.BP_utton2 = New System.Windows.Forms.Button()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.T_Carat = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.T_Price = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.T_Note = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.CB_Type = New System.Windows.Forms.ComboBox()
        Me.T_Barcode = New System.Windows.Forms.TextBox()
        Me.CB_DeliveredBy = New System.Windows.Forms.ComboBox()
        Me.CB_PackageColor = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.CB_Source = New System.Windows.Forms.ComboBox()
        Me.DTP_Date = New System.Windows.Forms.DateTimePicker()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.T_Total = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.CB_Payment_Method = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.T_Order_Number = New System.Windows.Forms.TextBox()
        Me.T_Remarks = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.T_Website_Order_ID = New System.Windows.Forms.TextBox()
        Me.BP_Load_Client = New System.Windows.Forms.Button()
        Me.B_Create_Order = New System.Windows.Forms.Button()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.DG_Temp = New System.Windows.Forms.DataGridView()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.T_Other2 = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.T_Other1 = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.T_Delivery_Charge = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Column1 = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.DG = New System.Windows.Forms.DataGridView()
        Me.P_Details.SuspendLayout()
        CType(Me.PB_Image, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.DG_Temp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DG, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'T_Mobile
        '
        Me.T_Mobile.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Mobile.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Mobile.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Mobile.ForeColor = System.Drawing.Color.Black
        Me.T_Mobile.Location = New System.Drawing.Point(12, 107)
        Me.T_Mobile.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Mobile.Name = "T_Mobile"
        Me.T_Mobile.ReadOnly = True
        Me.T_Mobile.Size = New System.Drawing.Size(163, 26)
        Me.T_Mobile.TabIndex = 163
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(12, 83)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(58, 20)
        Me.Label2.TabIndex = 164
        Me.Label2.Text = "Mobile"
        '
        'T_Address
        '
        Me.T_Address.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Address.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Address.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Address.ForeColor = System.Drawing.Color.Black
        Me.T_Address.Location = New System.Drawing.Point(191, 101)
        Me.T_Address.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Address.Multiline = True
        Me.T_Address.Name = "T_Address"
        Me.T_Address.ReadOnly = True
        Me.T_Address.Size = New System.Drawing.Size(305, 36)
        Me.T_Address.TabIndex = 165
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(190, 73)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(71, 20)
        Me.Label3.TabIndex = 166
        Me.Label3.Text = "Address"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(526, 141)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(62, 20)
        Me.Label4.TabIndex = 169
        Me.Label4.Text = "Source"
        '
        'T_Client_Name
        '
        Me.T_Client_Name.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Client_Name.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Client_Name.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!)
        Me.T_Client_Name.ForeColor = System.Drawing.Color.Black
        Me.T_Client_Name.Location = New System.Drawing.Point(701, 37)
        Me.T_Client_Name.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Client_Name.Name = "T_Client_Name"
        Me.T_Client_Name.Size = New System.Drawing.Size(231, 27)
        Me.T_Client_Name.TabIndex = 172
        Me.T_Client_Name.Text = "Select Client"
        Me.T_Client_Name.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(338, 15)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(145, 20)
        Me.Label5.TabIndex = 173
        Me.Label5.Text = "Delivery Company"
        '
        'CB_Status
        '
        Me.CB_Status.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.CB_Status.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Status.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Status.ForeColor = System.Drawing.Color.Black
        Me.CB_Status.FormattingEnabled = True
        Me.CB_Status.Items.AddRange(New Object() {"Finished", "Ongoing", "Sketch", "Canceled", "New"})
        Me.CB_Status.Location = New System.Drawing.Point(191, 39)
        Me.CB_Status.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CB_Status.Name = "CB_Status"
        Me.CB_Status.Size = New System.Drawing.Size(123, 28)
        Me.CB_Status.TabIndex = 174
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(191, 12)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(57, 20)
        Me.Label6.TabIndex = 175
        Me.Label6.Text = "Status"
        '
        'P_Details
        '
        Me.P_Details.BackColor = System.Drawing.Color.White
        Me.P_Details.Controls.Add(Me.CB_Discount)
        Me.P_Details.Controls.Add(Me.CB_Chain_Type)
        Me.P_Details.Controls.Add(Me.Label24)
        Me.P_Details.Controls.Add(Me.Label23)
        Me.P_Details.Controls.Add(Me.T_Description)
        Me.P_Details.Controls.Add(Me.CB_SIZE)
        Me.P_Details.Controls.Add(Me.CB_Color)
        Me.P_Details.Controls.Add(Me.PB_Image)
        Me.P_Details.Controls.Add(Me.B_Update)
        Me.P_Details.Controls.Add(Me.BP_Capture_Image)
        Me.P_Details.Controls.Add(Me.B_Delete)
        Me.P_Details.Controls.Add(Me.B_Add)
        Me.P_Details.Controls.Add(Me.BP_utton2)
        Me.P_Details.Controls.Add(Me.Label15)
        Me.P_Details.Controls.Add(Me.Label14)
        Me.P_Details.Controls.Add(Me.Label13)
        Me.P_Details.Controls.Add(Me.T_Carat)
        Me.P_Details.Controls.Add(Me.Label12)
        Me.P_Details.Controls.Add(Me.T_Price)
        Me.P_Details.Controls.Add(Me.Label11)
        Me.P_Details.Controls.Add(Me.T_Note)
        Me.P_Details.Controls.Add(Me.Label10)
        Me.P_Details.Controls.Add(Me.Label9)
        Me.P_Details.Controls.Add(Me.CB_Type)
        Me.P_Details.Controls.Add(Me.T_Barcode)
        Me.P_Details.Enabled = False
        Me.P_Details.Location = New System.Drawing.Point(12, 222)
        Me.P_Details.Name = "P_Details"
        Me.P_Details.Size = New System.Drawing.Size(1480, 216)
        Me.P_Details.TabIndex = 177
        '
        'CB_Discount
        '
        Me.CB_Discount.BackColor = System.Drawing.Color.Gray
        Me.CB_Discount.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CB_Discount.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB_Discount.ForeColor = System.Drawing.Color.White
        Me.CB_Discount.Location = New System.Drawing.Point(671, 110)
        Me.CB_Discount.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_Discount.Name = "CB_Discount"
        Me.CB_Discount.Size = New System.Drawing.Size(123, 28)
        Me.CB_Discount.TabIndex = 18833
        Me.CB_Discount.Text = "Discount"
        Me.CB_Discount.UseVisualStyleBackColor = True
        '
        'CB_Chain_Type
        '
        Me.CB_Chain_Type.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Chain_Type.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Chain_Type.ForeColor = System.Drawing.Color.Black
        Me.CB_Chain_Type.FormattingEnabled = True
        Me.CB_Chain_Type.Items.AddRange(New Object() {"Chain 25", "Chain 30", "Chain 35"})
        Me.CB_Chain_Type.Location = New System.Drawing.Point(1096, 35)
        Me.CB_Chain_Type.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.CB_Chain_Type.Name = "CB_Chain_Type"
        Me.CB_Chain_Type.Size = New System.Drawing.Size(77, 28)
        Me.CB_Chain_Type.TabIndex = 18832
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.Black
        Me.Label24.Location = New System.Drawing.Point(1096, 8)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(93, 20)
        Me.Label24.TabIndex = 18831
        Me.Label24.Text = "Chain Type"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.Black
        Me.Label23.Location = New System.Drawing.Point(317, 9)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(95, 20)
        Me.Label23.TabIndex = 18830
        Me.Label23.Text = "Description"
        '
        'T_Description
        '
        Me.T_Description.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Description.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Description.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Description.ForeColor = System.Drawing.Color.Black
        Me.T_Description.Location = New System.Drawing.Point(320, 36)
        Me.T_Description.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Description.Name = "T_Description"
        Me.T_Description.Size = New System.Drawing.Size(312, 26)
        Me.T_Description.TabIndex = 18829
        '
        'CB_SIZE
        '
        Me.CB_SIZE.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_SIZE.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_SIZE.ForeColor = System.Drawing.Color.Black
        Me.CB_SIZE.FormattingEnabled = True
        Me.CB_SIZE.Location = New System.Drawing.Point(1009, 36)
        Me.CB_SIZE.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.CB_SIZE.Name = "CB_SIZE"
        Me.CB_SIZE.Size = New System.Drawing.Size(74, 28)
        Me.CB_SIZE.TabIndex = 18828
        '
        'CB_Color
        '
        Me.CB_Color.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.CB_Color.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Color.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Color.ForeColor = System.Drawing.Color.Black
        Me.CB_Color.FormattingEnabled = True
        Me.CB_Color.Items.AddRange(New Object() {"Pink Gold", "Yellow Gold", "White Gold", "2 Colors", "3 Colors"})
        Me.CB_Color.Location = New System.Drawing.Point(891, 36)
        Me.CB_Color.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CB_Color.Name = "CB_Color"
        Me.CB_Color.Size = New System.Drawing.Size(99, 28)
        Me.CB_Color.TabIndex = 18658
        '
        'PB_Image
        '
        Me.PB_Image.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PB_Image.Location = New System.Drawing.Point(894, 77)
        Me.PB_Image.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.PB_Image.Name = "PB_Image"
        Me.PB_Image.Size = New System.Drawing.Size(186, 132)
        Me.PB_Image.TabIndex = 18827
        Me.PB_Image.TabStop = False
        '
        'B_Update
        '
        Me.B_Update.BackColor = System.Drawing.Color.Gray
        Me.B_Update.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Update.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.B_Update.FlatAppearance.BorderSize = 0
        Me.B_Update.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Update.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!)
        Me.B_Update.ForeColor = System.Drawing.Color.White
        Me.B_Update.Location = New System.Drawing.Point(1286, 93)
        Me.B_Update.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.B_Update.Name = "B_Update"
        Me.B_Update.Size = New System.Drawing.Size(170, 45)
        Me.B_Update.TabIndex = 18799
        Me.B_Update.Text = "Update"
        Me.B_Update.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.B_Update.UseCompatibleTextRendering = True
        Me.B_Update.UseVisualStyleBackColor = True
        Me.B_Update.Visible = False
        '
        'BP_Capture_Image
        '
        Me.BP_Capture_Image.BackColor = System.Drawing.Color.Transparent
        Me.BP_Capture_Image.BackgroundImage = CType(resources.GetObject("BP_Capture_Image.BackgroundImage"), System.Drawing.Image)
        Me.BP_Capture_Image.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BP_Capture_Image.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.BP_Capture_Image.FlatAppearance.BorderSize = 0
        Me.BP_Capture_Image.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BP_Capture_Image.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BP_Capture_Image.ForeColor = System.Drawing.Color.Black
        Me.BP_Capture_Image.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BP_Capture_Image.Location = New System.Drawing.Point(806, 140)
        Me.BP_Capture_Image.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BP_Capture_Image.Name = "BP_Capture_Image"
        Me.BP_Capture_Image.Size = New System.Drawing.Size(63, 56)
        Me.BP_Capture_Image.TabIndex = 18826
        Me.BP_Capture_Image.UseVisualStyleBackColor = False
        '
        'B_Delete
        '
        Me.B_Delete.BackColor = System.Drawing.Color.Gray
        Me.B_Delete.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Delete.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.B_Delete.FlatAppearance.BorderSize = 0
        Me.B_Delete.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Delete.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Delete.ForeColor = System.Drawing.Color.White
        Me.B_Delete.Location = New System.Drawing.Point(1287, 146)
        Me.B_Delete.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.B_Delete.Name = "B_Delete"
        Me.B_Delete.Size = New System.Drawing.Size(170, 45)
        Me.B_Delete.TabIndex = 18800
        Me.B_Delete.Text = "Delete"
        Me.B_Delete.UseVisualStyleBackColor = True
        Me.B_Delete.Visible = False
        '
        'B_Add
        '
        Me.B_Add.BackColor = System.Drawing.Color.Gray
        Me.B_Add.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Add.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.B_Add.FlatAppearance.BorderSize = 0
        Me.B_Add.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Add.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Add.ForeColor = System.Drawing.Color.White
        Me.B_Add.Location = New System.Drawing.Point(1286, 37)
        Me.B_Add.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.B_Add.Name = "B_Add"
        Me.B_Add.Size = New System.Drawing.Size(170, 45)
        Me.B_Add.TabIndex = 18661
        Me.B_Add.Text = "Add"
        Me.B_Add.UseVisualStyleBackColor = True
        '
        'BP_utton2
        '
        Me.BP_utton2.BackColor = System.Drawing.Color.Transparent
        Me.BP_utton2.BackgroundImage = CType(resources.GetObject("BP_utton2.BackgroundImage"), System.Drawing.Image)
        Me.BP_utton2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BP_utton2.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.BP_utton2.FlatAppearance.BorderSize = 0
        Me.BP_utton2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BP_utton2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BP_utton2.ForeColor = System.Drawing.Color.Black
        Me.BP_utton2.Location = New System.Drawing.Point(806, 71)
        Me.BP_utton2.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.BP_utton2.Name = "BP_utton2"
        Me.BP_utton2.Size = New System.Drawing.Size(64, 57)
        Me.BP_utton2.TabIndex = 18660
        Me.BP_utton2.UseVisualStyleBackColor = False
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Location = New System.Drawing.Point(1009, 9)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(42, 20)
        Me.Label15.TabIndex = 18658
        Me.Label15.Text = "Size"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.Location = New System.Drawing.Point(889, 9)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(49, 20)
        Me.Label14.TabIndex = 18656
        Me.Label14.Text = "Color"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Location = New System.Drawing.Point(804, 9)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(50, 20)
        Me.Label13.TabIndex = 18654
        Me.Label13.Text = "Carat"
        '
        'T_Carat
        '
        Me.T_Carat.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Carat.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Carat.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Carat.ForeColor = System.Drawing.Color.Black
        Me.T_Carat.Location = New System.Drawing.Point(806, 36)
        Me.T_Carat.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Carat.Name = "T_Carat"
        Me.T_Carat.Size = New System.Drawing.Size(70, 26)
        Me.T_Carat.TabIndex = 18653
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(667, 9)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(48, 20)
        Me.Label12.TabIndex = 18652
        Me.Label12.Text = "Price"
        '
        'T_Price
        '
        Me.T_Price.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Price.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Price.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Price.ForeColor = System.Drawing.Color.Black
        Me.T_Price.Location = New System.Drawing.Point(671, 36)
        Me.T_Price.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Price.Name = "T_Price"
        Me.T_Price.Size = New System.Drawing.Size(124, 26)
        Me.T_Price.TabIndex = 18651
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(5, 76)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(44, 20)
        Me.Label11.TabIndex = 18650
        Me.Label11.Text = "Note"
        '
        'T_Note
        '
        Me.T_Note.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Note.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Note.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Note.ForeColor = System.Drawing.Color.Black
        Me.T_Note.Location = New System.Drawing.Point(7, 109)
        Me.T_Note.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Note.Multiline = True
        Me.T_Note.Name = "T_Note"
        Me.T_Note.Size = New System.Drawing.Size(625, 69)
        Me.T_Note.TabIndex = 18649
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(15, 9)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(45, 20)
        Me.Label10.TabIndex = 18634
        Me.Label10.Text = "Type"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(148, 9)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(72, 20)
        Me.Label9.TabIndex = 18648
        Me.Label9.Text = "Barcode"
        '
        'CB_Type
        '
        Me.CB_Type.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.CB_Type.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Type.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Type.ForeColor = System.Drawing.Color.Black
        Me.CB_Type.FormattingEnabled = True
        Me.CB_Type.Items.AddRange(New Object() {"Existing", "New"})
        Me.CB_Type.Location = New System.Drawing.Point(9, 36)
        Me.CB_Type.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CB_Type.Name = "CB_Type"
        Me.CB_Type.Size = New System.Drawing.Size(126, 28)
        Me.CB_Type.TabIndex = 18633
        '
        'T_Barcode
        '
        Me.T_Barcode.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Barcode.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Barcode.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Barcode.ForeColor = System.Drawing.Color.Black
        Me.T_Barcode.Location = New System.Drawing.Point(152, 37)
        Me.T_Barcode.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Barcode.Name = "T_Barcode"
        Me.T_Barcode.Size = New System.Drawing.Size(136, 26)
        Me.T_Barcode.TabIndex = 18647
        '
        'CB_DeliveredBy
        '
        Me.CB_DeliveredBy.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.CB_DeliveredBy.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_DeliveredBy.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_DeliveredBy.ForeColor = System.Drawing.Color.Black
        Me.CB_DeliveredBy.FormattingEnabled = True
        Me.CB_DeliveredBy.Items.AddRange(New Object() {"DHL", "Aramex", "Nour", "Pickup", "Give to Rita", "Give to Karim"})
        Me.CB_DeliveredBy.Location = New System.Drawing.Point(338, 40)
        Me.CB_DeliveredBy.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CB_DeliveredBy.Name = "CB_DeliveredBy"
        Me.CB_DeliveredBy.Size = New System.Drawing.Size(159, 28)
        Me.CB_DeliveredBy.TabIndex = 179
        '
        'CB_PackageColor
        '
        Me.CB_PackageColor.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.CB_PackageColor.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_PackageColor.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_PackageColor.ForeColor = System.Drawing.Color.Black
        Me.CB_PackageColor.FormattingEnabled = True
        Me.CB_PackageColor.Items.AddRange(New Object() {"Pink", "Blue", "Red"})
        Me.CB_PackageColor.Location = New System.Drawing.Point(526, 37)
        Me.CB_PackageColor.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CB_PackageColor.Name = "CB_PackageColor"
        Me.CB_PackageColor.Size = New System.Drawing.Size(162, 28)
        Me.CB_PackageColor.TabIndex = 181
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(526, 12)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(118, 20)
        Me.Label7.TabIndex = 180
        Me.Label7.Text = "Package Color"
        '
        'CB_Source
        '
        Me.CB_Source.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.CB_Source.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Source.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Source.ForeColor = System.Drawing.Color.Black
        Me.CB_Source.FormattingEnabled = True
        Me.CB_Source.Items.AddRange(New Object() {"Instagram", "Facebook", "WhatsApp", "Other", "Atelier"})
        Me.CB_Source.Location = New System.Drawing.Point(526, 167)
        Me.CB_Source.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CB_Source.Name = "CB_Source"
        Me.CB_Source.Size = New System.Drawing.Size(154, 28)
        Me.CB_Source.TabIndex = 18633
        '
        'DTP_Date
        '
        Me.DTP_Date.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTP_Date.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.DTP_Date.Location = New System.Drawing.Point(701, 167)
        Me.DTP_Date.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.DTP_Date.Name = "DTP_Date"
        Me.DTP_Date.Size = New System.Drawing.Size(162, 26)
        Me.DTP_Date.TabIndex = 18634
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(701, 145)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(45, 20)
        Me.Label8.TabIndex = 18635
        Me.Label8.Text = "Date"
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.LightGray
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel2.Controls.Add(Me.Panel1)
        Me.Panel2.Location = New System.Drawing.Point(12, 199)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1500, 12)
        Me.Panel2.TabIndex = 18646
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.LightGray
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Location = New System.Drawing.Point(-25, 211)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1554, 10)
        Me.Panel1.TabIndex = 18647
        '
        'T_Total
        '
        Me.T_Total.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Total.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Total.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Total.ForeColor = System.Drawing.Color.Black
        Me.T_Total.Location = New System.Drawing.Point(191, 168)
        Me.T_Total.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Total.Name = "T_Total"
        Me.T_Total.Size = New System.Drawing.Size(119, 26)
        Me.T_Total.TabIndex = 18633
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Black
        Me.Label16.Location = New System.Drawing.Point(191, 141)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(46, 20)
        Me.Label16.TabIndex = 18634
        Me.Label16.Text = "Total"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Black
        Me.Label17.Location = New System.Drawing.Point(338, 142)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(134, 20)
        Me.Label17.TabIndex = 18636
        Me.Label17.Text = "Payment Method"
        '
        'CB_Payment_Method
        '
        Me.CB_Payment_Method.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.CB_Payment_Method.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Payment_Method.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Payment_Method.ForeColor = System.Drawing.Color.Black
        Me.CB_Payment_Method.FormattingEnabled = True
        Me.CB_Payment_Method.Items.AddRange(New Object() {"Monty Pay", "2 Checkout", "COD", "Western Union", "Wish", "Paid In Showroom"})
        Me.CB_Payment_Method.Location = New System.Drawing.Point(338, 169)
        Me.CB_Payment_Method.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CB_Payment_Method.Name = "CB_Payment_Method"
        Me.CB_Payment_Method.Size = New System.Drawing.Size(158, 28)
        Me.CB_Payment_Method.TabIndex = 18635
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(15, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(116, 20)
        Me.Label1.TabIndex = 160
        Me.Label1.Text = "Order Number"
        '
        'T_Order_Number
        '
        Me.T_Order_Number.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Order_Number.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Order_Number.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Order_Number.ForeColor = System.Drawing.Color.Black
        Me.T_Order_Number.Location = New System.Drawing.Point(15, 39)
        Me.T_Order_Number.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Order_Number.Name = "T_Order_Number"
        Me.T_Order_Number.ReadOnly = True
        Me.T_Order_Number.Size = New System.Drawing.Size(160, 26)
        Me.T_Order_Number.TabIndex = 159
        '
        'T_Remarks
        '
        Me.T_Remarks.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Remarks.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Remarks.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Remarks.ForeColor = System.Drawing.Color.Black
        Me.T_Remarks.Location = New System.Drawing.Point(1002, 39)
        Me.T_Remarks.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Remarks.Multiline = True
        Me.T_Remarks.Name = "T_Remarks"
        Me.T_Remarks.Size = New System.Drawing.Size(270, 37)
        Me.T_Remarks.TabIndex = 18647
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.Black
        Me.Label18.Location = New System.Drawing.Point(1001, 12)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(76, 20)
        Me.Label18.TabIndex = 18648
        Me.Label18.Text = "Remarks"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.Black
        Me.Label19.Location = New System.Drawing.Point(1000, 143)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(127, 20)
        Me.Label19.TabIndex = 18650
        Me.Label19.Text = "Website Order#"
        '
        'T_Website_Order_ID
        '
        Me.T_Website_Order_ID.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Website_Order_ID.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Website_Order_ID.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Website_Order_ID.ForeColor = System.Drawing.Color.Black
        Me.T_Website_Order_ID.Location = New System.Drawing.Point(1002, 170)
        Me.T_Website_Order_ID.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Website_Order_ID.Name = "T_Website_Order_ID"
        Me.T_Website_Order_ID.Size = New System.Drawing.Size(270, 26)
        Me.T_Website_Order_ID.TabIndex = 18649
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
        Me.BP_Load_Client.Location = New System.Drawing.Point(938, 12)
        Me.BP_Load_Client.Margin = New System.Windows.Forms.Padding(4)
        Me.BP_Load_Client.Name = "BP_Load_Client"
        Me.BP_Load_Client.Size = New System.Drawing.Size(36, 47)
        Me.BP_Load_Client.TabIndex = 18632
        Me.BP_Load_Client.UseVisualStyleBackColor = False
        '
        'B_Create_Order
        '
        Me.B_Create_Order.BackColor = System.Drawing.Color.Gray
        Me.B_Create_Order.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Create_Order.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.B_Create_Order.FlatAppearance.BorderSize = 0
        Me.B_Create_Order.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Create_Order.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Create_Order.ForeColor = System.Drawing.Color.White
        Me.B_Create_Order.Location = New System.Drawing.Point(1322, 37)
        Me.B_Create_Order.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.B_Create_Order.Name = "B_Create_Order"
        Me.B_Create_Order.Size = New System.Drawing.Size(170, 45)
        Me.B_Create_Order.TabIndex = 178
        Me.B_Create_Order.Text = "Create Order"
        Me.B_Create_Order.UseVisualStyleBackColor = True
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.LightGray
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel3.Controls.Add(Me.Panel4)
        Me.Panel3.Location = New System.Drawing.Point(-5, 440)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(1500, 16)
        Me.Panel3.TabIndex = 18648
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.LightGray
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel4.Location = New System.Drawing.Point(-25, 211)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(1554, 10)
        Me.Panel4.TabIndex = 18647
        '
        'DG_Temp
        '
        Me.DG_Temp.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG_Temp.Location = New System.Drawing.Point(1373, 90)
        Me.DG_Temp.Margin = New System.Windows.Forms.Padding(4)
        Me.DG_Temp.Name = "DG_Temp"
        Me.DG_Temp.RowHeadersWidth = 57
        Me.DG_Temp.Size = New System.Drawing.Size(32, 58)
        Me.DG_Temp.TabIndex = 18651
        Me.DG_Temp.Visible = False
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
        Me.Button1.Location = New System.Drawing.Point(997, 749)
        Me.Button1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(170, 45)
        Me.Button1.TabIndex = 18652
        Me.Button1.Text = "Print Order"
        Me.Button1.UseVisualStyleBackColor = True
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
        Me.Button3.Location = New System.Drawing.Point(1298, 749)
        Me.Button3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(170, 45)
        Me.Button3.TabIndex = 18653
        Me.Button3.Text = "Close Page"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'T_Other2
        '
        Me.T_Other2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Other2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Other2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Other2.ForeColor = System.Drawing.Color.Black
        Me.T_Other2.Location = New System.Drawing.Point(1002, 101)
        Me.T_Other2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Other2.Multiline = True
        Me.T_Other2.Name = "T_Other2"
        Me.T_Other2.Size = New System.Drawing.Size(270, 37)
        Me.T_Other2.TabIndex = 18656
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.Black
        Me.Label20.Location = New System.Drawing.Point(1000, 77)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(60, 20)
        Me.Label20.TabIndex = 18657
        Me.Label20.Text = "Other2"
        '
        'T_Other1
        '
        Me.T_Other1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Other1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Other1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Other1.ForeColor = System.Drawing.Color.Black
        Me.T_Other1.Location = New System.Drawing.Point(526, 101)
        Me.T_Other1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Other1.Multiline = True
        Me.T_Other1.Name = "T_Other1"
        Me.T_Other1.Size = New System.Drawing.Size(406, 36)
        Me.T_Other1.TabIndex = 18654
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.Black
        Me.Label21.Location = New System.Drawing.Point(524, 76)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(60, 20)
        Me.Label21.TabIndex = 18655
        Me.Label21.Text = "Other1"
        '
        'T_Delivery_Charge
        '
        Me.T_Delivery_Charge.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Delivery_Charge.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Delivery_Charge.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Delivery_Charge.ForeColor = System.Drawing.Color.Black
        Me.T_Delivery_Charge.Location = New System.Drawing.Point(15, 166)
        Me.T_Delivery_Charge.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Delivery_Charge.Name = "T_Delivery_Charge"
        Me.T_Delivery_Charge.Size = New System.Drawing.Size(160, 26)
        Me.T_Delivery_Charge.TabIndex = 18658
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.Black
        Me.Label22.Location = New System.Drawing.Point(15, 139)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(129, 20)
        Me.Label22.TabIndex = 18659
        Me.Label22.Text = "Delivery Charge"
        '
        'Column1
        '
        Me.Column1.HeaderText = "Select"
        Me.Column1.MinimumWidth = 6
        Me.Column1.Name = "Column1"
        Me.Column1.Width = 125
        '
        'DG
        '
        Me.DG.BackgroundColor = System.Drawing.Color.White
        Me.DG.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DG.ColumnHeadersHeight = 29
        Me.DG.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1})
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DG.DefaultCellStyle = DataGridViewCellStyle1
        Me.DG.Location = New System.Drawing.Point(0, 463)
        Me.DG.Margin = New System.Windows.Forms.Padding(6, 4, 6, 4)
        Me.DG.Name = "DG"
        Me.DG.RowHeadersVisible = False
        Me.DG.RowHeadersWidth = 51
        Me.DG.RowTemplate.Height = 50
        Me.DG.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DG.Size = New System.Drawing.Size(1492, 278)
        Me.DG.TabIndex = 18782
        '
        'Frm_Operations_Online_Order
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1522, 820)
        Me.Controls.Add(Me.DG)
        Me.Controls.Add(Me.T_Delivery_Charge)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.T_Other2)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.T_Other1)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.DG_Temp)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.T_Website_Order_ID)
        Me.Controls.Add(Me.T_Remarks)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.CB_Payment_Method)
        Me.Controls.Add(Me.T_Total)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.BP_Load_Client)
        Me.Controls.Add(Me.CB_PackageColor)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.CB_DeliveredBy)
        Me.Controls.Add(Me.B_Create_Order)
        Me.Controls.Add(Me.P_Details)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.CB_Status)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.T_Client_Name)
        Me.Controls.Add(Me.T_Order_Number)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.DTP_Date)
        Me.Controls.Add(Me.CB_Source)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.T_Address)
        Me.Controls.Add(Me.T_Mobile)
        Me.Controls.Add(Me.Label3)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Frm_Operations_Online_Order"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Online Order"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.P_Details.ResumeLayout(False)
        Me.P_Details.PerformLayout()
        CType(Me.PB_Image, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        CType(Me.DG_Temp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DG, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents T_Mobile As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents T_Address As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents T_Client_Name As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents CB_Status As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents P_Details As System.Windows.Forms.Panel
    Friend WithEvents B_Create_Order As System.Windows.Forms.Button
    Friend WithEvents CB_DeliveredBy As System.Windows.Forms.ComboBox
    Friend WithEvents CB_PackageColor As System.Windows.Forms.ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents CB_Source As System.Windows.Forms.ComboBox
    Friend WithEvents BP_Load_Client As System.Windows.Forms.Button
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents T_Carat As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents T_Price As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents T_Note As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents CB_Type As System.Windows.Forms.ComboBox
    Friend WithEvents T_Barcode As System.Windows.Forms.TextBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents DTP_Date As System.Windows.Forms.DateTimePicker
    Friend WithEvents BP_utton2 As System.Windows.Forms.Button
    Friend WithEvents B_Add As System.Windows.Forms.Button
    Friend WithEvents T_Total As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents CB_Payment_Method As System.Windows.Forms.ComboBox
    Friend WithEvents B_Delete As System.Windows.Forms.Button
    Friend WithEvents B_Update As System.Windows.Forms.Button
    Friend WithEvents BP_Capture_Image As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents T_Order_Number As System.Windows.Forms.TextBox
    Friend WithEvents T_Remarks As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents T_Website_Order_ID As System.Windows.Forms.TextBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents DG_Temp As System.Windows.Forms.DataGridView
    Friend WithEvents PB_Image As System.Windows.Forms.PictureBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents T_Other2 As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents T_Other1 As System.Windows.Forms.TextBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents CB_Color As System.Windows.Forms.ComboBox
    Friend WithEvents CB_SIZE As System.Windows.Forms.ComboBox
    Friend WithEvents T_Delivery_Charge As System.Windows.Forms.TextBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents T_Description As System.Windows.Forms.TextBox
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents DG As System.Windows.Forms.DataGridView
    Friend WithEvents CB_Chain_Type As ComboBox
    Friend WithEvents Label24 As Label
    Friend WithEvents CB_Discount As CheckBox
End Class
