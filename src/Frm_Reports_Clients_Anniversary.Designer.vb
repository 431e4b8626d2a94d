<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Reports_Clients_Anniversary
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Reports_Clients_Anniversary))
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.B_Client_360 = New System.Windows.Forms.Button()
        Me.DG_Temp1 = New System.Windows.Forms.DataGridView()
        Me.DTP_TO = New System.Windows.Forms.DateTimePicker()
        Me.DTP_FROM = New System.Windows.Forms.DateTimePicker()
        Me.CB_SMS = New System.Windows.Forms.CheckBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.CB_SEND_EMAIL = New System.Windows.Forms.CheckBox()
        Me.P_Email = New System.Windows.Forms.Panel()
        Me.B_Browse = New System.Windows.Forms.Button()
        Me.T_Directory = New System.Windows.Forms.TextBox()
        Me.T_EMAIL_SUBJECT = New System.Windows.Forms.TextBox()
        Me.T_EMAIL_BODY = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.CB_Anniversary_Type = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.CB_Send_SMS = New System.Windows.Forms.CheckBox()
        Me.P_SMS = New System.Windows.Forms.Panel()
        Me.CB_SMS_Client_Name = New System.Windows.Forms.CheckBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.CB_Sender_ID = New System.Windows.Forms.ComboBox()
        Me.T_SMS_Body = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.T_Count = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.DG_Temp = New System.Windows.Forms.DataGridView()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.DG = New System.Windows.Forms.DataGridView()
        Me.Column1 = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.T_LookUp = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        CType(Me.DG_Temp1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.P_Email.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.P_SMS.SuspendLayout()
        CType(Me.DG_Temp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DG, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'B_Client_360
        '
        Me.B_Client_360.BackColor = System.Drawing.Color.Gray
        Me.B_Client_360.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Client_360.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Client_360.FlatAppearance.BorderSize = 0
        Me.B_Client_360.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Client_360.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Client_360.ForeColor = System.Drawing.Color.White
        Me.B_Client_360.Location = New System.Drawing.Point(1233, 96)
        Me.B_Client_360.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.B_Client_360.Name = "B_Client_360"
        Me.B_Client_360.Size = New System.Drawing.Size(187, 64)
        Me.B_Client_360.TabIndex = 18850
        Me.B_Client_360.Text = "Client 360"
        Me.B_Client_360.UseVisualStyleBackColor = False
        '
        'DG_Temp1
        '
        Me.DG_Temp1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG_Temp1.Location = New System.Drawing.Point(1393, 198)
        Me.DG_Temp1.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.DG_Temp1.Name = "DG_Temp1"
        Me.DG_Temp1.RowHeadersWidth = 62
        Me.DG_Temp1.Size = New System.Drawing.Size(53, 32)
        Me.DG_Temp1.TabIndex = 18848
        Me.DG_Temp1.Visible = False
        '
        'DTP_TO
        '
        Me.DTP_TO.CalendarForeColor = System.Drawing.Color.Navy
        Me.DTP_TO.CalendarTitleForeColor = System.Drawing.Color.Navy
        Me.DTP_TO.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTP_TO.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTP_TO.Location = New System.Drawing.Point(43, 96)
        Me.DTP_TO.Margin = New System.Windows.Forms.Padding(5)
        Me.DTP_TO.Name = "DTP_TO"
        Me.DTP_TO.Size = New System.Drawing.Size(177, 27)
        Me.DTP_TO.TabIndex = 1828
        '
        'DTP_FROM
        '
        Me.DTP_FROM.CalendarForeColor = System.Drawing.Color.Navy
        Me.DTP_FROM.CalendarTitleForeColor = System.Drawing.Color.Navy
        Me.DTP_FROM.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTP_FROM.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTP_FROM.Location = New System.Drawing.Point(43, 37)
        Me.DTP_FROM.Margin = New System.Windows.Forms.Padding(5)
        Me.DTP_FROM.Name = "DTP_FROM"
        Me.DTP_FROM.Size = New System.Drawing.Size(177, 27)
        Me.DTP_FROM.TabIndex = 1827
        '
        'CB_SMS
        '
        Me.CB_SMS.BackColor = System.Drawing.Color.Gray
        Me.CB_SMS.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CB_SMS.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB_SMS.ForeColor = System.Drawing.Color.White
        Me.CB_SMS.Location = New System.Drawing.Point(12, 14)
        Me.CB_SMS.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_SMS.Name = "CB_SMS"
        Me.CB_SMS.Size = New System.Drawing.Size(363, 28)
        Me.CB_SMS.TabIndex = 2032
        Me.CB_SMS.Text = "SMS Template"
        Me.CB_SMS.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CB_SMS.UseVisualStyleBackColor = True
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.White
        Me.PictureBox2.BackgroundImage = CType(resources.GetObject("PictureBox2.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox2.Location = New System.Drawing.Point(1252, 21)
        Me.PictureBox2.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(60, 60)
        Me.PictureBox2.TabIndex = 18849
        Me.PictureBox2.TabStop = False
        '
        'CB_SEND_EMAIL
        '
        Me.CB_SEND_EMAIL.BackColor = System.Drawing.Color.Gray
        Me.CB_SEND_EMAIL.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CB_SEND_EMAIL.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB_SEND_EMAIL.ForeColor = System.Drawing.Color.White
        Me.CB_SEND_EMAIL.Location = New System.Drawing.Point(1457, 181)
        Me.CB_SEND_EMAIL.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_SEND_EMAIL.Name = "CB_SEND_EMAIL"
        Me.CB_SEND_EMAIL.Size = New System.Drawing.Size(363, 32)
        Me.CB_SEND_EMAIL.TabIndex = 18846
        Me.CB_SEND_EMAIL.Text = "SEND EMAIL"
        Me.CB_SEND_EMAIL.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CB_SEND_EMAIL.UseVisualStyleBackColor = True
        '
        'P_Email
        '
        Me.P_Email.Controls.Add(Me.B_Browse)
        Me.P_Email.Controls.Add(Me.T_Directory)
        Me.P_Email.Controls.Add(Me.T_EMAIL_SUBJECT)
        Me.P_Email.Controls.Add(Me.T_EMAIL_BODY)
        Me.P_Email.Controls.Add(Me.Label7)
        Me.P_Email.Controls.Add(Me.Label9)
        Me.P_Email.Controls.Add(Me.Button5)
        Me.P_Email.Location = New System.Drawing.Point(1443, 238)
        Me.P_Email.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.P_Email.Name = "P_Email"
        Me.P_Email.Size = New System.Drawing.Size(589, 585)
        Me.P_Email.TabIndex = 18847
        Me.P_Email.Visible = False
        '
        'B_Browse
        '
        Me.B_Browse.BackColor = System.Drawing.Color.Gray
        Me.B_Browse.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Browse.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Browse.FlatAppearance.BorderSize = 0
        Me.B_Browse.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Browse.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.2!)
        Me.B_Browse.ForeColor = System.Drawing.Color.White
        Me.B_Browse.Location = New System.Drawing.Point(11, 428)
        Me.B_Browse.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.B_Browse.Name = "B_Browse"
        Me.B_Browse.Size = New System.Drawing.Size(363, 59)
        Me.B_Browse.TabIndex = 18819
        Me.B_Browse.Text = "BROWSE ATTACHEMENT FILE"
        Me.B_Browse.UseVisualStyleBackColor = False
        '
        'T_Directory
        '
        Me.T_Directory.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Directory.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Directory.Location = New System.Drawing.Point(13, 377)
        Me.T_Directory.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Directory.Name = "T_Directory"
        Me.T_Directory.Size = New System.Drawing.Size(562, 30)
        Me.T_Directory.TabIndex = 18817
        '
        'T_EMAIL_SUBJECT
        '
        Me.T_EMAIL_SUBJECT.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_EMAIL_SUBJECT.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_EMAIL_SUBJECT.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!)
        Me.T_EMAIL_SUBJECT.ForeColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.T_EMAIL_SUBJECT.Location = New System.Drawing.Point(11, 50)
        Me.T_EMAIL_SUBJECT.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_EMAIL_SUBJECT.Name = "T_EMAIL_SUBJECT"
        Me.T_EMAIL_SUBJECT.Size = New System.Drawing.Size(567, 34)
        Me.T_EMAIL_SUBJECT.TabIndex = 18818
        '
        'T_EMAIL_BODY
        '
        Me.T_EMAIL_BODY.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_EMAIL_BODY.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_EMAIL_BODY.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_EMAIL_BODY.ForeColor = System.Drawing.Color.Black
        Me.T_EMAIL_BODY.Location = New System.Drawing.Point(13, 142)
        Me.T_EMAIL_BODY.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_EMAIL_BODY.Multiline = True
        Me.T_EMAIL_BODY.Name = "T_EMAIL_BODY"
        Me.T_EMAIL_BODY.Size = New System.Drawing.Size(562, 193)
        Me.T_EMAIL_BODY.TabIndex = 2024
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(9, 22)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(141, 20)
        Me.Label7.TabIndex = 18817
        Me.Label7.Text = "EMAIL SUBJECT"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(9, 117)
        Me.Label9.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(130, 20)
        Me.Label9.TabIndex = 2025
        Me.Label9.Text = "Message BODY"
        '
        'Button5
        '
        Me.Button5.BackColor = System.Drawing.Color.Gray
        Me.Button5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button5.FlatAppearance.BorderColor = System.Drawing.Color.WhiteSmoke
        Me.Button5.FlatAppearance.BorderSize = 0
        Me.Button5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button5.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button5.ForeColor = System.Drawing.Color.White
        Me.Button5.Location = New System.Drawing.Point(13, 519)
        Me.Button5.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(363, 59)
        Me.Button5.TabIndex = 2028
        Me.Button5.Text = "SEND EMAIL"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'CB_Anniversary_Type
        '
        Me.CB_Anniversary_Type.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Anniversary_Type.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB_Anniversary_Type.ForeColor = System.Drawing.Color.Black
        Me.CB_Anniversary_Type.FormattingEnabled = True
        Me.CB_Anniversary_Type.Location = New System.Drawing.Point(287, 98)
        Me.CB_Anniversary_Type.Margin = New System.Windows.Forms.Padding(5)
        Me.CB_Anniversary_Type.Name = "CB_Anniversary_Type"
        Me.CB_Anniversary_Type.Size = New System.Drawing.Size(321, 27)
        Me.CB_Anniversary_Type.TabIndex = 18843
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(283, 74)
        Me.Label3.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(138, 20)
        Me.Label3.TabIndex = 18844
        Me.Label3.Text = "Anniversary Type"
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.White
        Me.PictureBox1.BackgroundImage = CType(resources.GetObject("PictureBox1.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox1.Location = New System.Drawing.Point(1344, 16)
        Me.PictureBox1.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(60, 60)
        Me.PictureBox1.TabIndex = 18842
        Me.PictureBox1.TabStop = False
        '
        'Button4
        '
        Me.Button4.BackColor = System.Drawing.Color.Gray
        Me.Button4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button4.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.Button4.FlatAppearance.BorderSize = 0
        Me.Button4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button4.ForeColor = System.Drawing.Color.White
        Me.Button4.Location = New System.Drawing.Point(1021, 96)
        Me.Button4.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(203, 64)
        Me.Button4.TabIndex = 18841
        Me.Button4.Text = "CLIENT STATEMNT"
        Me.Button4.UseVisualStyleBackColor = False
        '
        'CB_Send_SMS
        '
        Me.CB_Send_SMS.BackColor = System.Drawing.Color.Gray
        Me.CB_Send_SMS.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CB_Send_SMS.Checked = True
        Me.CB_Send_SMS.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CB_Send_SMS.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB_Send_SMS.ForeColor = System.Drawing.Color.White
        Me.CB_Send_SMS.Location = New System.Drawing.Point(1021, 181)
        Me.CB_Send_SMS.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_Send_SMS.Name = "CB_Send_SMS"
        Me.CB_Send_SMS.Size = New System.Drawing.Size(363, 32)
        Me.CB_Send_SMS.TabIndex = 18828
        Me.CB_Send_SMS.Text = "Send Message"
        Me.CB_Send_SMS.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CB_Send_SMS.UseVisualStyleBackColor = True
        '
        'P_SMS
        '
        Me.P_SMS.Controls.Add(Me.CB_SMS)
        Me.P_SMS.Controls.Add(Me.CB_SMS_Client_Name)
        Me.P_SMS.Controls.Add(Me.Label5)
        Me.P_SMS.Controls.Add(Me.CB_Sender_ID)
        Me.P_SMS.Controls.Add(Me.T_SMS_Body)
        Me.P_SMS.Controls.Add(Me.Label4)
        Me.P_SMS.Controls.Add(Me.T_Count)
        Me.P_SMS.Controls.Add(Me.Label6)
        Me.P_SMS.Controls.Add(Me.Button1)
        Me.P_SMS.Location = New System.Drawing.Point(1017, 238)
        Me.P_SMS.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.P_SMS.Name = "P_SMS"
        Me.P_SMS.Size = New System.Drawing.Size(403, 505)
        Me.P_SMS.TabIndex = 18840
        Me.P_SMS.Visible = False
        '
        'CB_SMS_Client_Name
        '
        Me.CB_SMS_Client_Name.BackColor = System.Drawing.Color.Gray
        Me.CB_SMS_Client_Name.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CB_SMS_Client_Name.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB_SMS_Client_Name.ForeColor = System.Drawing.Color.White
        Me.CB_SMS_Client_Name.Location = New System.Drawing.Point(13, 65)
        Me.CB_SMS_Client_Name.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_SMS_Client_Name.Name = "CB_SMS_Client_Name"
        Me.CB_SMS_Client_Name.Size = New System.Drawing.Size(361, 28)
        Me.CB_SMS_Client_Name.TabIndex = 2023
        Me.CB_SMS_Client_Name.Text = "CLIENT NAME"
        Me.CB_SMS_Client_Name.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CB_SMS_Client_Name.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(8, 117)
        Me.Label5.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(101, 20)
        Me.Label5.TabIndex = 2029
        Me.Label5.Text = "SENDER ID"
        '
        'CB_Sender_ID
        '
        Me.CB_Sender_ID.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Sender_ID.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB_Sender_ID.FormattingEnabled = True
        Me.CB_Sender_ID.Location = New System.Drawing.Point(13, 142)
        Me.CB_Sender_ID.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_Sender_ID.Name = "CB_Sender_ID"
        Me.CB_Sender_ID.Size = New System.Drawing.Size(361, 37)
        Me.CB_Sender_ID.TabIndex = 2030
        '
        'T_SMS_Body
        '
        Me.T_SMS_Body.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_SMS_Body.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_SMS_Body.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_SMS_Body.ForeColor = System.Drawing.Color.Black
        Me.T_SMS_Body.Location = New System.Drawing.Point(13, 215)
        Me.T_SMS_Body.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_SMS_Body.Multiline = True
        Me.T_SMS_Body.Name = "T_SMS_Body"
        Me.T_SMS_Body.Size = New System.Drawing.Size(362, 120)
        Me.T_SMS_Body.TabIndex = 2024
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(7, 354)
        Me.Label4.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(127, 20)
        Me.Label4.TabIndex = 2027
        Me.Label4.Text = "WORD COUNT"
        '
        'T_Count
        '
        Me.T_Count.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Count.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Count.Location = New System.Drawing.Point(13, 384)
        Me.T_Count.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Count.Name = "T_Count"
        Me.T_Count.Size = New System.Drawing.Size(362, 22)
        Me.T_Count.TabIndex = 2026
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(8, 188)
        Me.Label6.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(130, 20)
        Me.Label6.TabIndex = 2025
        Me.Label6.Text = "Message BODY"
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.Gray
        Me.Button1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1.FlatAppearance.BorderColor = System.Drawing.Color.WhiteSmoke
        Me.Button1.FlatAppearance.BorderSize = 0
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.White
        Me.Button1.Location = New System.Drawing.Point(13, 423)
        Me.Button1.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(363, 59)
        Me.Button1.TabIndex = 2028
        Me.Button1.Text = "SEND SMS"
        Me.Button1.UseVisualStyleBackColor = True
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
        Me.Button3.Location = New System.Drawing.Point(1031, 768)
        Me.Button3.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(363, 54)
        Me.Button3.TabIndex = 18832
        Me.Button3.Text = "CLOSE"
        Me.Button3.UseVisualStyleBackColor = False
        '
        'DG_Temp
        '
        Me.DG_Temp.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG_Temp.Location = New System.Drawing.Point(1468, 201)
        Me.DG_Temp.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.DG_Temp.Name = "DG_Temp"
        Me.DG_Temp.RowHeadersWidth = 62
        Me.DG_Temp.Size = New System.Drawing.Size(53, 32)
        Me.DG_Temp.TabIndex = 18836
        Me.DG_Temp.Visible = False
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
        Me.Button2.Location = New System.Drawing.Point(1021, 22)
        Me.Button2.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(203, 54)
        Me.Button2.TabIndex = 18831
        Me.Button2.Text = "SEARCH"
        Me.Button2.UseVisualStyleBackColor = False
        '
        'DG
        '
        Me.DG.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.ColumnHeader
        Me.DG.BackgroundColor = System.Drawing.Color.White
        Me.DG.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DG.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1})
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DG.DefaultCellStyle = DataGridViewCellStyle4
        Me.DG.Location = New System.Drawing.Point(13, 154)
        Me.DG.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.DG.Name = "DG"
        Me.DG.RowHeadersVisible = False
        Me.DG.RowHeadersWidth = 62
        Me.DG.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DG.Size = New System.Drawing.Size(973, 666)
        Me.DG.TabIndex = 18825
        '
        'Column1
        '
        Me.Column1.HeaderText = "SELECT"
        Me.Column1.MinimumWidth = 8
        Me.Column1.Name = "Column1"
        Me.Column1.Text = "SELECT"
        Me.Column1.Width = 67
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Location = New System.Drawing.Point(285, 12)
        Me.Label15.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(131, 20)
        Me.Label15.TabIndex = 18822
        Me.Label15.Text = "Name Or Mobile"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'T_LookUp
        '
        Me.T_LookUp.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_LookUp.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_LookUp.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_LookUp.ForeColor = System.Drawing.Color.Black
        Me.T_LookUp.Location = New System.Drawing.Point(289, 38)
        Me.T_LookUp.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_LookUp.Name = "T_LookUp"
        Me.T_LookUp.Size = New System.Drawing.Size(319, 26)
        Me.T_LookUp.TabIndex = 18821
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(39, 71)
        Me.Label8.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(38, 20)
        Me.Label8.TabIndex = 18854
        Me.Label8.Text = "And"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(39, 12)
        Me.Label2.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(74, 20)
        Me.Label2.TabIndex = 18853
        Me.Label2.Text = "Between"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Frm_Reports_Clients_Anniversary
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1827, 922)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.DTP_TO)
        Me.Controls.Add(Me.DTP_FROM)
        Me.Controls.Add(Me.B_Client_360)
        Me.Controls.Add(Me.DG_Temp1)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.CB_SEND_EMAIL)
        Me.Controls.Add(Me.P_Email)
        Me.Controls.Add(Me.CB_Anniversary_Type)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.CB_Send_SMS)
        Me.Controls.Add(Me.P_SMS)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.DG_Temp)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.DG)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.T_LookUp)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Name = "Frm_Reports_Clients_Anniversary"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Reports Clients Anniversary"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.DG_Temp1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.P_Email.ResumeLayout(False)
        Me.P_Email.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.P_SMS.ResumeLayout(False)
        Me.P_SMS.PerformLayout()
        CType(Me.DG_Temp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DG, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents B_Client_360 As Button
    Friend WithEvents DG_Temp1 As DataGridView
    Friend WithEvents DTP_TO As DateTimePicker
    Friend WithEvents DTP_FROM As DateTimePicker
    Friend WithEvents CB_SMS As CheckBox
    Friend WithEvents PictureBox2 As PictureBox
    Friend WithEvents CB_SEND_EMAIL As CheckBox
    Friend WithEvents P_Email As Panel
    Friend WithEvents B_Browse As Button
    Friend WithEvents T_Directory As TextBox
    Friend WithEvents T_EMAIL_SUBJECT As TextBox
    Friend WithEvents T_EMAIL_BODY As TextBox
    Friend WithEvents Label7 As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents Button5 As Button
    Friend WithEvents CB_Anniversary_Type As ComboBox
    Friend WithEvents Label3 As Label
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents Button4 As Button
    Friend WithEvents CB_Send_SMS As CheckBox
    Friend WithEvents P_SMS As Panel
    Friend WithEvents CB_SMS_Client_Name As CheckBox
    Friend WithEvents Label5 As Label
    Friend WithEvents CB_Sender_ID As ComboBox
    Friend WithEvents T_SMS_Body As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents T_Count As TextBox
    Friend WithEvents Label6 As Label
    Friend WithEvents Button1 As Button
    Friend WithEvents Button3 As Button
    Friend WithEvents DG_Temp As DataGridView
    Friend WithEvents Button2 As Button
    Friend WithEvents DG As DataGridView
    Friend WithEvents Column1 As DataGridViewButtonColumn
    Friend WithEvents Label15 As Label
    Friend WithEvents T_LookUp As TextBox
    Friend WithEvents Label8 As Label
    Friend WithEvents Label2 As Label
End Class
