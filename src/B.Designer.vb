<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class B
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(B))
        Me.CB_Send_SMS = New System.Windows.Forms.CheckBox()
        Me.B_Returntosupplier = New System.Windows.Forms.Button()
        Me.B_Createorder = New System.Windows.Forms.Button()
        Me.B_Saveandgotosalesorder = New System.Windows.Forms.Button()
        Me.B_Close1 = New System.Windows.Forms.Button()
        Me.B_Proceed = New System.Windows.Forms.Button()
        Me.B_Sendemail = New System.Windows.Forms.Button()
        Me.B_Sendsms = New System.Windows.Forms.Button()
        Me.B_Setdiscount = New System.Windows.Forms.Button()
        Me.B_Last = New System.Windows.Forms.Button()
        Me.B_Back = New System.Windows.Forms.Button()
        Me.B_Next = New System.Windows.Forms.Button()
        Me.B_Details = New System.Windows.Forms.Button()
        Me.B_Open = New System.Windows.Forms.Button()
        Me.B_Saveandclose = New System.Windows.Forms.Button()
        Me.B_Saveandprint = New System.Windows.Forms.Button()
        Me.B_Saveandnew = New System.Windows.Forms.Button()
        Me.B_Print = New System.Windows.Forms.Button()
        Me.B_Delete = New System.Windows.Forms.Button()
        Me.B_Add1 = New System.Windows.Forms.Button()
        Me.B_Add = New System.Windows.Forms.Button()
        Me.B_Search_New = New System.Windows.Forms.Button()
        Me.B_Save = New System.Windows.Forms.Button()
        Me.B_Search = New System.Windows.Forms.Button()
        Me.B_Load_Client = New System.Windows.Forms.Button()
        Me.CB_Send_Email = New System.Windows.Forms.CheckBox()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.CB_Settle_PMT = New System.Windows.Forms.CheckBox()
        Me.B_Other_Details = New System.Windows.Forms.Button()
        Me.B_Back_Gold = New System.Windows.Forms.Button()
        Me.B_Create_New1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'CB_Send_SMS
        '
        Me.CB_Send_SMS.AutoSize = True
        Me.CB_Send_SMS.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CB_Send_SMS.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.CB_Send_SMS.Location = New System.Drawing.Point(98, 396)
        Me.CB_Send_SMS.ForeColor = System.Drawing.Color.White
        Me.CB_Send_SMS.BackColor = System.Drawing.Color.Gray
        Me.CB_Send_SMS.Name = "CB_Send_SMS"
        Me.CB_Send_SMS.Size = New System.Drawing.Size(15, 14)
        Me.CB_Send_SMS.TabIndex = 2009
        Me.CB_Send_SMS.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.CB_Send_SMS.UseVisualStyleBackColor = True
        '
        'B_Returntosupplier
        '
        Me.B_Returntosupplier.BackColor = System.Drawing.Color.Gray
        Me.B_Returntosupplier.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Returntosupplier.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Returntosupplier.FlatAppearance.BorderSize = 0
        Me.B_Returntosupplier.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Returntosupplier.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Returntosupplier.ForeColor = System.Drawing.Color.White
        Me.B_Returntosupplier.Location = New System.Drawing.Point(621, 289)
        Me.B_Returntosupplier.Name = "B_Returntosupplier"
        Me.B_Returntosupplier.Size = New System.Drawing.Size(124, 45)
        Me.B_Returntosupplier.TabIndex = 2008
        Me.B_Returntosupplier.UseVisualStyleBackColor = False
        '
        'B_Createorder
        '
        Me.B_Createorder.BackColor = System.Drawing.Color.Gray
        Me.B_Createorder.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Createorder.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Createorder.FlatAppearance.BorderSize = 0
        Me.B_Createorder.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Createorder.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Createorder.ForeColor = System.Drawing.Color.White
        Me.B_Createorder.Location = New System.Drawing.Point(479, 289)
        Me.B_Createorder.Name = "B_Createorder"
        Me.B_Createorder.Size = New System.Drawing.Size(116, 45)
        Me.B_Createorder.TabIndex = 2007
        Me.B_Createorder.UseVisualStyleBackColor = False
        '
        'B_Saveandgotosalesorder
        '
        Me.B_Saveandgotosalesorder.BackColor = System.Drawing.Color.Gray
        Me.B_Saveandgotosalesorder.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Saveandgotosalesorder.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Saveandgotosalesorder.FlatAppearance.BorderSize = 0
        Me.B_Saveandgotosalesorder.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Saveandgotosalesorder.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Saveandgotosalesorder.ForeColor = System.Drawing.Color.White
        Me.B_Saveandgotosalesorder.Location = New System.Drawing.Point(339, 466)
        Me.B_Saveandgotosalesorder.Name = "B_Saveandgotosalesorder"
        Me.B_Saveandgotosalesorder.Size = New System.Drawing.Size(134, 45)
        Me.B_Saveandgotosalesorder.TabIndex = 2006
        Me.B_Saveandgotosalesorder.UseVisualStyleBackColor = False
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
        Me.B_Close1.Location = New System.Drawing.Point(232, 14)
        Me.B_Close1.Name = "B_Close1"
        Me.B_Close1.Size = New System.Drawing.Size(106, 38)
        Me.B_Close1.TabIndex = 2005
        Me.B_Close1.UseVisualStyleBackColor = False
        '
        'B_Proceed
        '
        Me.B_Proceed.BackColor = System.Drawing.Color.Gray
        Me.B_Proceed.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Proceed.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Proceed.FlatAppearance.BorderSize = 0
        Me.B_Proceed.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Proceed.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Proceed.ForeColor = System.Drawing.Color.White
        Me.B_Proceed.Location = New System.Drawing.Point(37, 289)
        Me.B_Proceed.Name = "B_Proceed"
        Me.B_Proceed.Size = New System.Drawing.Size(110, 45)
        Me.B_Proceed.TabIndex = 2004
        Me.B_Proceed.UseVisualStyleBackColor = False
        '
        'B_Sendemail
        '
        Me.B_Sendemail.BackColor = System.Drawing.Color.Gray
        Me.B_Sendemail.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Sendemail.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Sendemail.FlatAppearance.BorderSize = 0
        Me.B_Sendemail.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Sendemail.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Sendemail.ForeColor = System.Drawing.Color.White
        Me.B_Sendemail.Location = New System.Drawing.Point(518, 466)
        Me.B_Sendemail.Name = "B_Sendemail"
        Me.B_Sendemail.Size = New System.Drawing.Size(110, 45)
        Me.B_Sendemail.TabIndex = 2003
        Me.B_Sendemail.UseVisualStyleBackColor = False
        '
        'B_Sendsms
        '
        Me.B_Sendsms.BackColor = System.Drawing.Color.Gray
        Me.B_Sendsms.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Sendsms.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Sendsms.FlatAppearance.BorderSize = 0
        Me.B_Sendsms.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Sendsms.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Sendsms.ForeColor = System.Drawing.Color.White
        Me.B_Sendsms.Location = New System.Drawing.Point(659, 466)
        Me.B_Sendsms.Name = "B_Sendsms"
        Me.B_Sendsms.Size = New System.Drawing.Size(110, 45)
        Me.B_Sendsms.TabIndex = 2002
        Me.B_Sendsms.UseVisualStyleBackColor = False
        '
        'B_Setdiscount
        '
        Me.B_Setdiscount.BackColor = System.Drawing.Color.Gray
        Me.B_Setdiscount.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Setdiscount.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Setdiscount.FlatAppearance.BorderSize = 0
        Me.B_Setdiscount.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Setdiscount.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Setdiscount.ForeColor = System.Drawing.Color.White
        Me.B_Setdiscount.Location = New System.Drawing.Point(386, 216)
        Me.B_Setdiscount.Name = "B_Setdiscount"
        Me.B_Setdiscount.Size = New System.Drawing.Size(100, 45)
        Me.B_Setdiscount.TabIndex = 2001
        Me.B_Setdiscount.UseVisualStyleBackColor = False
        '
        'B_Last
        '
        Me.B_Last.BackColor = System.Drawing.Color.Gray
        Me.B_Last.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Last.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Last.FlatAppearance.BorderSize = 0
        Me.B_Last.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Last.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Last.ForeColor = System.Drawing.Color.White
        Me.B_Last.Location = New System.Drawing.Point(265, 216)
        Me.B_Last.Name = "B_Last"
        Me.B_Last.Size = New System.Drawing.Size(95, 45)
        Me.B_Last.TabIndex = 2000
        Me.B_Last.UseVisualStyleBackColor = False
        '
        'B_Back
        '
        Me.B_Back.BackColor = System.Drawing.Color.Gray
        Me.B_Back.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Back.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Back.FlatAppearance.BorderSize = 0
        Me.B_Back.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Back.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Back.ForeColor = System.Drawing.Color.White
        Me.B_Back.Location = New System.Drawing.Point(149, 216)
        Me.B_Back.Name = "B_Back"
        Me.B_Back.Size = New System.Drawing.Size(95, 45)
        Me.B_Back.TabIndex = 1999
        Me.B_Back.UseVisualStyleBackColor = False
        '
        'B_Next
        '
        Me.B_Next.BackColor = System.Drawing.Color.Gray
        Me.B_Next.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Next.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Next.FlatAppearance.BorderSize = 0
        Me.B_Next.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Next.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Next.ForeColor = System.Drawing.Color.White
        Me.B_Next.Location = New System.Drawing.Point(37, 211)
        Me.B_Next.Name = "B_Next"
        Me.B_Next.Size = New System.Drawing.Size(95, 55)
        Me.B_Next.TabIndex = 1998
        Me.B_Next.UseVisualStyleBackColor = False
        '
        'B_Details
        '
        Me.B_Details.BackColor = System.Drawing.Color.Gray
        Me.B_Details.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Details.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Details.FlatAppearance.BorderSize = 0
        Me.B_Details.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Details.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Details.ForeColor = System.Drawing.Color.White
        Me.B_Details.Location = New System.Drawing.Point(650, 144)
        Me.B_Details.Name = "B_Details"
        Me.B_Details.Size = New System.Drawing.Size(95, 45)
        Me.B_Details.TabIndex = 1997
        Me.B_Details.UseVisualStyleBackColor = False
        '
        'B_Open
        '
        Me.B_Open.BackColor = System.Drawing.Color.Gray
        Me.B_Open.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Open.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Open.FlatAppearance.BorderSize = 0
        Me.B_Open.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Open.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Open.ForeColor = System.Drawing.Color.White
        Me.B_Open.Location = New System.Drawing.Point(543, 211)
        Me.B_Open.Name = "B_Open"
        Me.B_Open.Size = New System.Drawing.Size(95, 45)
        Me.B_Open.TabIndex = 1996
        Me.B_Open.UseVisualStyleBackColor = False
        '
        'B_Saveandclose
        '
        Me.B_Saveandclose.BackColor = System.Drawing.Color.Gray
        Me.B_Saveandclose.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Saveandclose.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Saveandclose.FlatAppearance.BorderSize = 0
        Me.B_Saveandclose.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Saveandclose.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Saveandclose.ForeColor = System.Drawing.Color.White
        Me.B_Saveandclose.Location = New System.Drawing.Point(55, 469)
        Me.B_Saveandclose.Name = "B_Saveandclose"
        Me.B_Saveandclose.Size = New System.Drawing.Size(105, 45)
        Me.B_Saveandclose.TabIndex = 1995
        Me.B_Saveandclose.UseVisualStyleBackColor = False
        '
        'B_Saveandprint
        '
        Me.B_Saveandprint.BackColor = System.Drawing.Color.Gray
        Me.B_Saveandprint.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Saveandprint.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Saveandprint.FlatAppearance.BorderSize = 0
        Me.B_Saveandprint.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Saveandprint.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Saveandprint.ForeColor = System.Drawing.Color.White
        Me.B_Saveandprint.Location = New System.Drawing.Point(265, 144)
        Me.B_Saveandprint.Name = "B_Saveandprint"
        Me.B_Saveandprint.Size = New System.Drawing.Size(104, 45)
        Me.B_Saveandprint.TabIndex = 1994
        Me.B_Saveandprint.UseVisualStyleBackColor = False
        '
        'B_Saveandnew
        '
        Me.B_Saveandnew.BackColor = System.Drawing.Color.Gray
        Me.B_Saveandnew.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Saveandnew.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Saveandnew.FlatAppearance.BorderSize = 0
        Me.B_Saveandnew.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Saveandnew.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Saveandnew.ForeColor = System.Drawing.Color.White
        Me.B_Saveandnew.Location = New System.Drawing.Point(149, 144)
        Me.B_Saveandnew.Name = "B_Saveandnew"
        Me.B_Saveandnew.Size = New System.Drawing.Size(110, 45)
        Me.B_Saveandnew.TabIndex = 1993
        Me.B_Saveandnew.UseVisualStyleBackColor = False
        '
        'B_Print
        '
        Me.B_Print.BackColor = System.Drawing.Color.Gray
        Me.B_Print.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Print.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Print.FlatAppearance.BorderSize = 0
        Me.B_Print.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Print.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Print.ForeColor = System.Drawing.Color.White
        Me.B_Print.Location = New System.Drawing.Point(37, 144)
        Me.B_Print.Name = "B_Print"
        Me.B_Print.Size = New System.Drawing.Size(95, 45)
        Me.B_Print.TabIndex = 1992
        Me.B_Print.UseVisualStyleBackColor = False
        '
        'B_Delete
        '
        Me.B_Delete.BackColor = System.Drawing.Color.Gray
        Me.B_Delete.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Delete.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Delete.FlatAppearance.BorderSize = 0
        Me.B_Delete.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Delete.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Delete.ForeColor = System.Drawing.Color.White
        Me.B_Delete.Location = New System.Drawing.Point(444, 118)
        Me.B_Delete.Name = "B_Delete"
        Me.B_Delete.Size = New System.Drawing.Size(95, 49)
        Me.B_Delete.TabIndex = 1991
        Me.B_Delete.UseVisualStyleBackColor = False
        '
        'B_Add1
        '
        Me.B_Add1.BackColor = System.Drawing.Color.Gray
        Me.B_Add1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Add1.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Add1.FlatAppearance.BorderSize = 0
        Me.B_Add1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Add1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Add1.ForeColor = System.Drawing.Color.White
        Me.B_Add1.Location = New System.Drawing.Point(433, 18)
        Me.B_Add1.Name = "B_Add1"
        Me.B_Add1.Size = New System.Drawing.Size(110, 51)
        Me.B_Add1.TabIndex = 1990
        Me.B_Add1.UseVisualStyleBackColor = False
        '
        'B_Add
        '
        Me.B_Add.BackColor = System.Drawing.Color.Gray
        Me.B_Add.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Add.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Add.FlatAppearance.BorderSize = 0
        Me.B_Add.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Add.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Add.ForeColor = System.Drawing.Color.White
        Me.B_Add.Location = New System.Drawing.Point(294, 54)
        Me.B_Add.Name = "B_Add"
        Me.B_Add.Size = New System.Drawing.Size(114, 45)
        Me.B_Add.TabIndex = 1989
        Me.B_Add.UseVisualStyleBackColor = False
        '
        'B_Search_New
        '
        Me.B_Search_New.BackColor = System.Drawing.Color.Gray
        Me.B_Search_New.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Search_New.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Search_New.FlatAppearance.BorderSize = 0
        Me.B_Search_New.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Search_New.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Search_New.ForeColor = System.Drawing.Color.White
        Me.B_Search_New.Location = New System.Drawing.Point(37, 168)
        Me.B_Search_New.Name = "B_Search_New"
        Me.B_Search_New.Size = New System.Drawing.Size(164, 71)
        Me.B_Search_New.TabIndex = 1988
        Me.B_Search_New.UseVisualStyleBackColor = False
        '
        'B_Save
        '
        Me.B_Save.BackColor = System.Drawing.Color.Gray
        Me.B_Save.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Save.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Save.FlatAppearance.BorderSize = 0
        Me.B_Save.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Save.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Save.ForeColor = System.Drawing.Color.White
        Me.B_Save.Location = New System.Drawing.Point(98, 12)
        Me.B_Save.Name = "B_Save"
        Me.B_Save.Size = New System.Drawing.Size(111, 40)
        Me.B_Save.TabIndex = 1987
        Me.B_Save.UseVisualStyleBackColor = False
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
        Me.B_Search.Location = New System.Drawing.Point(37, 54)
        Me.B_Search.Name = "B_Search"
        Me.B_Search.Size = New System.Drawing.Size(114, 45)
        Me.B_Search.TabIndex = 1986
        Me.B_Search.UseVisualStyleBackColor = False
        '
        'B_Load_Client
        '
        Me.B_Load_Client.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Load_Client.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.B_Load_Client.FlatAppearance.BorderSize = 0
        Me.B_Load_Client.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Load_Client.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Load_Client.ForeColor = System.Drawing.Color.White
        Me.B_Load_Client.Location = New System.Drawing.Point(189, 466)
        Me.B_Load_Client.BackColor = System.Drawing.Color.Gray
        Me.B_Load_Client.Name = "B_Load_Client"
        Me.B_Load_Client.Size = New System.Drawing.Size(55, 44)
        Me.B_Load_Client.TabIndex = 18631
        Me.B_Load_Client.UseVisualStyleBackColor = True
        '
        'CB_Send_Email
        '
        Me.CB_Send_Email.AutoSize = True
        Me.CB_Send_Email.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CB_Send_Email.Checked = True
        Me.CB_Send_Email.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CB_Send_Email.Image = CType(resources.GetObject("CB_Send_Email.Image"), System.Drawing.Image)
        Me.CB_Send_Email.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.CB_Send_Email.Location = New System.Drawing.Point(313, 358)
        Me.CB_Send_Email.ForeColor = System.Drawing.Color.White
        Me.CB_Send_Email.BackColor = System.Drawing.Color.Gray
        Me.CB_Send_Email.Name = "CB_Send_Email"
        Me.CB_Send_Email.Size = New System.Drawing.Size(125, 52)
        Me.CB_Send_Email.TabIndex = 18635
        Me.CB_Send_Email.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.CB_Send_Email.UseVisualStyleBackColor = True
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CheckBox1.Checked = True
        Me.CheckBox1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox1.Image = CType(resources.GetObject("CheckBox1.Image"), System.Drawing.Image)
        Me.CheckBox1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.CheckBox1.Location = New System.Drawing.Point(312, 306)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(120, 49)
        Me.CheckBox1.TabIndex = 18634
        Me.CheckBox1.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(706, 29)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(194, 23)
        Me.Label1.TabIndex = 18636
        Me.Label1.Text = "Go to Other Details"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(706, 76)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(78, 23)
        Me.Label2.TabIndex = 18637
        Me.Label2.Text = "Update"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(706, 118)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(135, 23)
        Me.Label3.TabIndex = 18638
        Me.Label3.Text = "Back To Gold"
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.Gray
        Me.Button1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.Button1.FlatAppearance.BorderSize = 0
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.White
        Me.Button1.Location = New System.Drawing.Point(444, 75)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(95, 37)
        Me.Button1.TabIndex = 18639
        Me.Button1.UseVisualStyleBackColor = False
        '
        'CB_Settle_PMT
        '
        Me.CB_Settle_PMT.AutoSize = True
        Me.CB_Settle_PMT.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CB_Settle_PMT.Checked = True
        Me.CB_Settle_PMT.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CB_Settle_PMT.Image = CType(resources.GetObject("CB_Settle_PMT.Image"), System.Drawing.Image)
        Me.CB_Settle_PMT.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.CB_Settle_PMT.Location = New System.Drawing.Point(316, 407)
        Me.CB_Settle_PMT.ForeColor = System.Drawing.Color.White
        Me.CB_Settle_PMT.BackColor = System.Drawing.Color.Gray
        Me.CB_Settle_PMT.Name = "CB_Settle_PMT"
        Me.CB_Settle_PMT.Size = New System.Drawing.Size(116, 47)
        Me.CB_Settle_PMT.TabIndex = 18640
        Me.CB_Settle_PMT.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.CB_Settle_PMT.UseVisualStyleBackColor = True
        '
        'B_Other_Details
        '
        Me.B_Other_Details.BackColor = System.Drawing.Color.Gray
        Me.B_Other_Details.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Other_Details.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Other_Details.FlatAppearance.BorderSize = 0
        Me.B_Other_Details.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Other_Details.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Other_Details.ForeColor = System.Drawing.Color.White
        Me.B_Other_Details.Location = New System.Drawing.Point(783, 338)
        Me.B_Other_Details.Name = "B_Other_Details"
        Me.B_Other_Details.Size = New System.Drawing.Size(139, 52)
        Me.B_Other_Details.TabIndex = 18641
        Me.B_Other_Details.UseVisualStyleBackColor = False
        '
        'B_Back_Gold
        '
        Me.B_Back_Gold.BackColor = System.Drawing.Color.Gray
        Me.B_Back_Gold.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Back_Gold.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Back_Gold.FlatAppearance.BorderSize = 0
        Me.B_Back_Gold.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Back_Gold.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Back_Gold.ForeColor = System.Drawing.Color.White
        Me.B_Back_Gold.Location = New System.Drawing.Point(568, 373)
        Me.B_Back_Gold.Name = "B_Back_Gold"
        Me.B_Back_Gold.Size = New System.Drawing.Size(177, 69)
        Me.B_Back_Gold.TabIndex = 18642
        Me.B_Back_Gold.UseVisualStyleBackColor = False
        '
        'B_Create_New1
        '
        Me.B_Create_New1.BackColor = System.Drawing.Color.Gray
        Me.B_Create_New1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Create_New1.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Create_New1.FlatAppearance.BorderSize = 0
        Me.B_Create_New1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Create_New1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Create_New1.ForeColor = System.Drawing.Color.White
        Me.B_Create_New1.Location = New System.Drawing.Point(751, 216)
        Me.B_Create_New1.Name = "B_Create_New1"
        Me.B_Create_New1.Size = New System.Drawing.Size(129, 50)
        Me.B_Create_New1.TabIndex = 18643
        Me.B_Create_New1.UseVisualStyleBackColor = False
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.Gray
        Me.Button2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button2.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.Button2.FlatAppearance.BorderSize = 0
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button2.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.ForeColor = System.Drawing.Color.White
        Me.Button2.Location = New System.Drawing.Point(80, 340)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(93, 50)
        Me.Button2.TabIndex = 18644
        Me.Button2.UseVisualStyleBackColor = False
        '
        'B
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(948, 535)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.B_Create_New1)
        Me.Controls.Add(Me.B_Back_Gold)
        Me.Controls.Add(Me.B_Other_Details)
        Me.Controls.Add(Me.CB_Settle_PMT)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.CB_Send_Email)
        Me.Controls.Add(Me.CheckBox1)
        Me.Controls.Add(Me.B_Load_Client)
        Me.Controls.Add(Me.CB_Send_SMS)
        Me.Controls.Add(Me.B_Returntosupplier)
        Me.Controls.Add(Me.B_Createorder)
        Me.Controls.Add(Me.B_Saveandgotosalesorder)
        Me.Controls.Add(Me.B_Close1)
        Me.Controls.Add(Me.B_Proceed)
        Me.Controls.Add(Me.B_Sendemail)
        Me.Controls.Add(Me.B_Sendsms)
        Me.Controls.Add(Me.B_Setdiscount)
        Me.Controls.Add(Me.B_Last)
        Me.Controls.Add(Me.B_Back)
        Me.Controls.Add(Me.B_Next)
        Me.Controls.Add(Me.B_Details)
        Me.Controls.Add(Me.B_Open)
        Me.Controls.Add(Me.B_Saveandclose)
        Me.Controls.Add(Me.B_Saveandprint)
        Me.Controls.Add(Me.B_Saveandnew)
        Me.Controls.Add(Me.B_Print)
        Me.Controls.Add(Me.B_Delete)
        Me.Controls.Add(Me.B_Add1)
        Me.Controls.Add(Me.B_Add)
        Me.Controls.Add(Me.B_Search_New)
        Me.Controls.Add(Me.B_Save)
        Me.Controls.Add(Me.B_Search)
        Me.Name = "B"
        Me.Text = "SS"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents CB_Send_SMS As System.Windows.Forms.CheckBox
    Friend WithEvents B_Returntosupplier As System.Windows.Forms.Button
    Friend WithEvents B_Createorder As System.Windows.Forms.Button
    Friend WithEvents B_Saveandgotosalesorder As System.Windows.Forms.Button
    Friend WithEvents B_Close1 As System.Windows.Forms.Button
    Friend WithEvents B_Proceed As System.Windows.Forms.Button
    Friend WithEvents B_Sendemail As System.Windows.Forms.Button
    Friend WithEvents B_Sendsms As System.Windows.Forms.Button
    Friend WithEvents B_Setdiscount As System.Windows.Forms.Button
    Friend WithEvents B_Last As System.Windows.Forms.Button
    Friend WithEvents B_Back As System.Windows.Forms.Button
    Friend WithEvents B_Next As System.Windows.Forms.Button
    Friend WithEvents B_Details As System.Windows.Forms.Button
    Friend WithEvents B_Open As System.Windows.Forms.Button
    Friend WithEvents B_Saveandclose As System.Windows.Forms.Button
    Friend WithEvents B_Saveandprint As System.Windows.Forms.Button
    Friend WithEvents B_Saveandnew As System.Windows.Forms.Button
    Friend WithEvents B_Print As System.Windows.Forms.Button
    Friend WithEvents B_Delete As System.Windows.Forms.Button
    Friend WithEvents B_Add1 As System.Windows.Forms.Button
    Friend WithEvents B_Add As System.Windows.Forms.Button
    Friend WithEvents B_Search_New As System.Windows.Forms.Button
    Friend WithEvents B_Save As System.Windows.Forms.Button
    Friend WithEvents B_Search As System.Windows.Forms.Button
    Friend WithEvents B_Load_Client As System.Windows.Forms.Button
    Friend WithEvents CB_Send_Email As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents CB_Settle_PMT As System.Windows.Forms.CheckBox
    Friend WithEvents B_Other_Details As System.Windows.Forms.Button
    Friend WithEvents B_Back_Gold As System.Windows.Forms.Button
    Friend WithEvents B_Create_New1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
End Class
