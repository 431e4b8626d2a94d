<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Reports_Torrinia_Summary2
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Reports_Torrinia_Summary2))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.T_Sedeker_Boxes = New System.Windows.Forms.TextBox()
        Me.T_Management = New System.Windows.Forms.TextBox()
        Me.T_Setting_Box = New System.Windows.Forms.TextBox()
        Me.T_Laser_Box = New System.Windows.Forms.TextBox()
        Me.T_Enamel_Box = New System.Windows.Forms.TextBox()
        Me.T_Polish_Box = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.T_Polish_Enamel_Box = New System.Windows.Forms.TextBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.T_Wara2_Ezez = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.T_Setting_Brade = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.T_Bombing = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.T_Polish = New System.Windows.Forms.TextBox()
        Me.T_New_Electro = New System.Windows.Forms.TextBox()
        Me.T_Polish_With_Enamel = New System.Windows.Forms.TextBox()
        Me.T_Electro = New System.Windows.Forms.TextBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.T_Sedeker = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.T_Casting = New System.Windows.Forms.TextBox()
        Me.B_Close = New System.Windows.Forms.Button()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.DTP_From = New System.Windows.Forms.DateTimePicker()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.DTP_To = New System.Windows.Forms.DateTimePicker()
        Me.T_Filter_Hoover = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.T_Filter_Sedeker = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.T_Filter_Setting = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.T_Filter_Polish_Box = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.T_Filter_Enamel_Box = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.T_Filter_Laser_Box = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.T_Filter_Management = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.T_Filter_Polish_Emay = New System.Windows.Forms.TextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.T_Filter_Electro_Polish = New System.Windows.Forms.TextBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.T_Filter_Electro_New = New System.Windows.Forms.TextBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.T_Filter_Bombing = New System.Windows.Forms.TextBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.T_Filter_Casting = New System.Windows.Forms.TextBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.T_Loss_Sedeker = New System.Windows.Forms.TextBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Gotham Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(14, 35)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(120, 18)
        Me.Label1.TabIndex = 18789
        Me.Label1.Text = "Sedeker Boxes"
        '
        'T_Sedeker_Boxes
        '
        Me.T_Sedeker_Boxes.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Sedeker_Boxes.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Sedeker_Boxes.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Sedeker_Boxes.ForeColor = System.Drawing.Color.Black
        Me.T_Sedeker_Boxes.Location = New System.Drawing.Point(22, 70)
        Me.T_Sedeker_Boxes.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Sedeker_Boxes.Name = "T_Sedeker_Boxes"
        Me.T_Sedeker_Boxes.Size = New System.Drawing.Size(103, 26)
        Me.T_Sedeker_Boxes.TabIndex = 18788
        '
        'T_Management
        '
        Me.T_Management.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Management.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Management.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Management.ForeColor = System.Drawing.Color.Black
        Me.T_Management.Location = New System.Drawing.Point(782, 70)
        Me.T_Management.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Management.Name = "T_Management"
        Me.T_Management.Size = New System.Drawing.Size(103, 26)
        Me.T_Management.TabIndex = 18790
        '
        'T_Setting_Box
        '
        Me.T_Setting_Box.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Setting_Box.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Setting_Box.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Setting_Box.ForeColor = System.Drawing.Color.Black
        Me.T_Setting_Box.Location = New System.Drawing.Point(141, 70)
        Me.T_Setting_Box.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Setting_Box.Name = "T_Setting_Box"
        Me.T_Setting_Box.Size = New System.Drawing.Size(103, 26)
        Me.T_Setting_Box.TabIndex = 18792
        '
        'T_Laser_Box
        '
        Me.T_Laser_Box.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Laser_Box.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Laser_Box.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Laser_Box.ForeColor = System.Drawing.Color.Black
        Me.T_Laser_Box.Location = New System.Drawing.Point(660, 70)
        Me.T_Laser_Box.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Laser_Box.Name = "T_Laser_Box"
        Me.T_Laser_Box.Size = New System.Drawing.Size(103, 26)
        Me.T_Laser_Box.TabIndex = 18793
        '
        'T_Enamel_Box
        '
        Me.T_Enamel_Box.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Enamel_Box.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Enamel_Box.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Enamel_Box.ForeColor = System.Drawing.Color.Black
        Me.T_Enamel_Box.Location = New System.Drawing.Point(379, 70)
        Me.T_Enamel_Box.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Enamel_Box.Name = "T_Enamel_Box"
        Me.T_Enamel_Box.Size = New System.Drawing.Size(103, 26)
        Me.T_Enamel_Box.TabIndex = 18794
        '
        'T_Polish_Box
        '
        Me.T_Polish_Box.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Polish_Box.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Polish_Box.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Polish_Box.ForeColor = System.Drawing.Color.Black
        Me.T_Polish_Box.Location = New System.Drawing.Point(260, 70)
        Me.T_Polish_Box.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Polish_Box.Name = "T_Polish_Box"
        Me.T_Polish_Box.Size = New System.Drawing.Size(103, 26)
        Me.T_Polish_Box.TabIndex = 18795
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Gotham Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(779, 35)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(105, 18)
        Me.Label3.TabIndex = 18797
        Me.Label3.Text = "Management"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Gotham Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(668, 35)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(83, 18)
        Me.Label5.TabIndex = 18799
        Me.Label5.Text = "Laser Box"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Gotham Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(383, 35)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(98, 18)
        Me.Label6.TabIndex = 18800
        Me.Label6.Text = "Enamel Box"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Gotham Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(266, 35)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(89, 18)
        Me.Label7.TabIndex = 18801
        Me.Label7.Text = "Polish Box"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Gotham Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(145, 35)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(97, 18)
        Me.Label8.TabIndex = 18802
        Me.Label8.Text = "Setting Box"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label30)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.T_Polish_Enamel_Box)
        Me.GroupBox1.Controls.Add(Me.T_Sedeker_Boxes)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.T_Management)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.T_Setting_Box)
        Me.GroupBox1.Controls.Add(Me.T_Laser_Box)
        Me.GroupBox1.Controls.Add(Me.T_Polish_Box)
        Me.GroupBox1.Controls.Add(Me.T_Enamel_Box)
        Me.GroupBox1.Location = New System.Drawing.Point(22, 340)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(903, 123)
        Me.GroupBox1.TabIndex = 18803
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "My Boxes"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Gotham Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.ForeColor = System.Drawing.Color.Black
        Me.Label30.Location = New System.Drawing.Point(500, 35)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(150, 18)
        Me.Label30.TabIndex = 18804
        Me.Label30.Text = "Polish Enamel Box"
        '
        'T_Polish_Enamel_Box
        '
        Me.T_Polish_Enamel_Box.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Polish_Enamel_Box.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Polish_Enamel_Box.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Polish_Enamel_Box.ForeColor = System.Drawing.Color.Black
        Me.T_Polish_Enamel_Box.Location = New System.Drawing.Point(506, 70)
        Me.T_Polish_Enamel_Box.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Polish_Enamel_Box.Name = "T_Polish_Enamel_Box"
        Me.T_Polish_Enamel_Box.Size = New System.Drawing.Size(148, 26)
        Me.T_Polish_Enamel_Box.TabIndex = 18803
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.Label9)
        Me.GroupBox2.Controls.Add(Me.T_Wara2_Ezez)
        Me.GroupBox2.Controls.Add(Me.Label10)
        Me.GroupBox2.Controls.Add(Me.Label11)
        Me.GroupBox2.Controls.Add(Me.Label12)
        Me.GroupBox2.Controls.Add(Me.T_Setting_Brade)
        Me.GroupBox2.Controls.Add(Me.Label13)
        Me.GroupBox2.Controls.Add(Me.T_Bombing)
        Me.GroupBox2.Controls.Add(Me.Label14)
        Me.GroupBox2.Controls.Add(Me.T_Polish)
        Me.GroupBox2.Controls.Add(Me.T_New_Electro)
        Me.GroupBox2.Controls.Add(Me.T_Polish_With_Enamel)
        Me.GroupBox2.Controls.Add(Me.T_Electro)
        Me.GroupBox2.Location = New System.Drawing.Point(935, 340)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(870, 123)
        Me.GroupBox2.TabIndex = 18804
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Gold In Machines"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Gotham Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(731, 35)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(113, 18)
        Me.Label2.TabIndex = 18797
        Me.Label2.Text = "Setting Brade"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Gotham Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(142, 36)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(55, 18)
        Me.Label9.TabIndex = 18802
        Me.Label9.Text = "Polish"
        '
        'T_Wara2_Ezez
        '
        Me.T_Wara2_Ezez.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Wara2_Ezez.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Wara2_Ezez.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Wara2_Ezez.ForeColor = System.Drawing.Color.Black
        Me.T_Wara2_Ezez.Location = New System.Drawing.Point(11, 70)
        Me.T_Wara2_Ezez.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Wara2_Ezez.Name = "T_Wara2_Ezez"
        Me.T_Wara2_Ezez.Size = New System.Drawing.Size(103, 26)
        Me.T_Wara2_Ezez.TabIndex = 18788
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Gotham Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(231, 35)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(158, 18)
        Me.Label10.TabIndex = 18801
        Me.Label10.Text = "Polish With Enamel"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Gotham Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(14, 35)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(97, 18)
        Me.Label11.TabIndex = 18789
        Me.Label11.Text = "Wara2 Ezez"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Gotham Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(414, 35)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(63, 18)
        Me.Label12.TabIndex = 18800
        Me.Label12.Text = "Electro"
        '
        'T_Setting_Brade
        '
        Me.T_Setting_Brade.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Setting_Brade.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Setting_Brade.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Setting_Brade.ForeColor = System.Drawing.Color.Black
        Me.T_Setting_Brade.Location = New System.Drawing.Point(734, 70)
        Me.T_Setting_Brade.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Setting_Brade.Name = "T_Setting_Brade"
        Me.T_Setting_Brade.Size = New System.Drawing.Size(103, 26)
        Me.T_Setting_Brade.TabIndex = 18790
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Gotham Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Location = New System.Drawing.Point(507, 35)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(102, 18)
        Me.Label13.TabIndex = 18799
        Me.Label13.Text = "New Electro"
        '
        'T_Bombing
        '
        Me.T_Bombing.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Bombing.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Bombing.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Bombing.ForeColor = System.Drawing.Color.Black
        Me.T_Bombing.Location = New System.Drawing.Point(621, 70)
        Me.T_Bombing.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Bombing.Name = "T_Bombing"
        Me.T_Bombing.Size = New System.Drawing.Size(103, 26)
        Me.T_Bombing.TabIndex = 18791
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Gotham Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.Location = New System.Drawing.Point(634, 35)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(77, 18)
        Me.Label14.TabIndex = 18798
        Me.Label14.Text = "Bombing"
        '
        'T_Polish
        '
        Me.T_Polish.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Polish.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Polish.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Polish.ForeColor = System.Drawing.Color.Black
        Me.T_Polish.Location = New System.Drawing.Point(124, 70)
        Me.T_Polish.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Polish.Name = "T_Polish"
        Me.T_Polish.Size = New System.Drawing.Size(103, 26)
        Me.T_Polish.TabIndex = 18792
        '
        'T_New_Electro
        '
        Me.T_New_Electro.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_New_Electro.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_New_Electro.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_New_Electro.ForeColor = System.Drawing.Color.Black
        Me.T_New_Electro.Location = New System.Drawing.Point(508, 70)
        Me.T_New_Electro.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_New_Electro.Name = "T_New_Electro"
        Me.T_New_Electro.Size = New System.Drawing.Size(103, 26)
        Me.T_New_Electro.TabIndex = 18793
        '
        'T_Polish_With_Enamel
        '
        Me.T_Polish_With_Enamel.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Polish_With_Enamel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Polish_With_Enamel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Polish_With_Enamel.ForeColor = System.Drawing.Color.Black
        Me.T_Polish_With_Enamel.Location = New System.Drawing.Point(237, 70)
        Me.T_Polish_With_Enamel.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Polish_With_Enamel.Name = "T_Polish_With_Enamel"
        Me.T_Polish_With_Enamel.Size = New System.Drawing.Size(148, 26)
        Me.T_Polish_With_Enamel.TabIndex = 18795
        '
        'T_Electro
        '
        Me.T_Electro.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Electro.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Electro.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Electro.ForeColor = System.Drawing.Color.Black
        Me.T_Electro.Location = New System.Drawing.Point(395, 70)
        Me.T_Electro.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Electro.Name = "T_Electro"
        Me.T_Electro.Size = New System.Drawing.Size(103, 26)
        Me.T_Electro.TabIndex = 18794
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label16)
        Me.GroupBox3.Controls.Add(Me.T_Sedeker)
        Me.GroupBox3.Controls.Add(Me.Label18)
        Me.GroupBox3.Controls.Add(Me.T_Casting)
        Me.GroupBox3.Location = New System.Drawing.Point(828, 508)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(265, 123)
        Me.GroupBox3.TabIndex = 18805
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Khayas"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Gotham Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Black
        Me.Label16.Location = New System.Drawing.Point(153, 35)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(66, 18)
        Me.Label16.TabIndex = 18802
        Me.Label16.Text = "Casting"
        '
        'T_Sedeker
        '
        Me.T_Sedeker.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Sedeker.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Sedeker.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Sedeker.ForeColor = System.Drawing.Color.Black
        Me.T_Sedeker.Location = New System.Drawing.Point(20, 70)
        Me.T_Sedeker.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Sedeker.Name = "T_Sedeker"
        Me.T_Sedeker.Size = New System.Drawing.Size(103, 26)
        Me.T_Sedeker.TabIndex = 18788
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Gotham Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.Black
        Me.Label18.Location = New System.Drawing.Point(35, 35)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(70, 18)
        Me.Label18.TabIndex = 18789
        Me.Label18.Text = "Sedeker"
        '
        'T_Casting
        '
        Me.T_Casting.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Casting.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Casting.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Casting.ForeColor = System.Drawing.Color.Black
        Me.T_Casting.Location = New System.Drawing.Point(138, 70)
        Me.T_Casting.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Casting.Name = "T_Casting"
        Me.T_Casting.Size = New System.Drawing.Size(103, 26)
        Me.T_Casting.TabIndex = 18792
        '
        'B_Close
        '
        Me.B_Close.BackColor = System.Drawing.Color.Gray
        Me.B_Close.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Close.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Close.FlatAppearance.BorderSize = 0
        Me.B_Close.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Close.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Close.ForeColor = System.Drawing.Color.White
        Me.B_Close.Location = New System.Drawing.Point(1511, 691)
        Me.B_Close.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.B_Close.Name = "B_Close"
        Me.B_Close.Size = New System.Drawing.Size(102, 51)
        Me.B_Close.TabIndex = 18808
        Me.B_Close.Text = "Close"
        Me.B_Close.UseVisualStyleBackColor = False
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Location = New System.Drawing.Point(47, 15)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(61, 20)
        Me.Label15.TabIndex = 251
        Me.Label15.Text = "FROM"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DTP_From
        '
        Me.DTP_From.CalendarForeColor = System.Drawing.Color.Navy
        Me.DTP_From.CalendarTitleForeColor = System.Drawing.Color.Navy
        Me.DTP_From.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTP_From.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTP_From.Location = New System.Drawing.Point(164, 10)
        Me.DTP_From.Margin = New System.Windows.Forms.Padding(6, 5, 6, 5)
        Me.DTP_From.Name = "DTP_From"
        Me.DTP_From.Size = New System.Drawing.Size(132, 26)
        Me.DTP_From.TabIndex = 250
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.Black
        Me.Label19.Location = New System.Drawing.Point(47, 54)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(33, 20)
        Me.Label19.TabIndex = 253
        Me.Label19.Text = "TO"
        '
        'DTP_To
        '
        Me.DTP_To.CalendarForeColor = System.Drawing.Color.Navy
        Me.DTP_To.CalendarTitleForeColor = System.Drawing.Color.Navy
        Me.DTP_To.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTP_To.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTP_To.Location = New System.Drawing.Point(168, 54)
        Me.DTP_To.Margin = New System.Windows.Forms.Padding(6, 5, 6, 5)
        Me.DTP_To.Name = "DTP_To"
        Me.DTP_To.Size = New System.Drawing.Size(132, 26)
        Me.DTP_To.TabIndex = 252
        '
        'T_Filter_Hoover
        '
        Me.T_Filter_Hoover.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Filter_Hoover.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Filter_Hoover.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Filter_Hoover.ForeColor = System.Drawing.Color.Black
        Me.T_Filter_Hoover.Location = New System.Drawing.Point(1158, 13)
        Me.T_Filter_Hoover.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Filter_Hoover.Name = "T_Filter_Hoover"
        Me.T_Filter_Hoover.Size = New System.Drawing.Size(328, 26)
        Me.T_Filter_Hoover.TabIndex = 18803
        Me.T_Filter_Hoover.Text = "Hoover"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Gotham Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.Black
        Me.Label21.Location = New System.Drawing.Point(1016, 17)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(109, 18)
        Me.Label21.TabIndex = 18804
        Me.Label21.Text = "Hoover Filter"
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.Gray
        Me.Button1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.Button1.FlatAppearance.BorderSize = 0
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.White
        Me.Button1.Location = New System.Drawing.Point(55, 98)
        Me.Button1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(245, 51)
        Me.Button1.TabIndex = 18809
        Me.Button1.Text = "Load"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'T_Filter_Sedeker
        '
        Me.T_Filter_Sedeker.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Filter_Sedeker.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Filter_Sedeker.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Filter_Sedeker.ForeColor = System.Drawing.Color.Black
        Me.T_Filter_Sedeker.Location = New System.Drawing.Point(597, 13)
        Me.T_Filter_Sedeker.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Filter_Sedeker.Name = "T_Filter_Sedeker"
        Me.T_Filter_Sedeker.Size = New System.Drawing.Size(328, 26)
        Me.T_Filter_Sedeker.TabIndex = 18810
        Me.T_Filter_Sedeker.Text = "-sedeker"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Gotham Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.Black
        Me.Label20.Location = New System.Drawing.Point(455, 17)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(116, 18)
        Me.Label20.TabIndex = 18811
        Me.Label20.Text = "Sedeker Filter"
        '
        'T_Filter_Setting
        '
        Me.T_Filter_Setting.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Filter_Setting.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Filter_Setting.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Filter_Setting.ForeColor = System.Drawing.Color.Black
        Me.T_Filter_Setting.Location = New System.Drawing.Point(597, 54)
        Me.T_Filter_Setting.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Filter_Setting.Name = "T_Filter_Setting"
        Me.T_Filter_Setting.Size = New System.Drawing.Size(328, 26)
        Me.T_Filter_Setting.TabIndex = 18812
        Me.T_Filter_Setting.Text = "-Setting"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Gotham Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.Black
        Me.Label22.Location = New System.Drawing.Point(455, 58)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(143, 18)
        Me.Label22.TabIndex = 18813
        Me.Label22.Text = "Setting Box Filter"
        '
        'T_Filter_Polish_Box
        '
        Me.T_Filter_Polish_Box.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Filter_Polish_Box.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Filter_Polish_Box.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Filter_Polish_Box.ForeColor = System.Drawing.Color.Black
        Me.T_Filter_Polish_Box.Location = New System.Drawing.Point(597, 98)
        Me.T_Filter_Polish_Box.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Filter_Polish_Box.Name = "T_Filter_Polish_Box"
        Me.T_Filter_Polish_Box.Size = New System.Drawing.Size(328, 26)
        Me.T_Filter_Polish_Box.TabIndex = 18814
        Me.T_Filter_Polish_Box.Text = "Polish New"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Gotham Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.Black
        Me.Label23.Location = New System.Drawing.Point(455, 102)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(135, 18)
        Me.Label23.TabIndex = 18815
        Me.Label23.Text = "Polish Box Filter"
        '
        'T_Filter_Enamel_Box
        '
        Me.T_Filter_Enamel_Box.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Filter_Enamel_Box.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Filter_Enamel_Box.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Filter_Enamel_Box.ForeColor = System.Drawing.Color.Black
        Me.T_Filter_Enamel_Box.Location = New System.Drawing.Point(597, 142)
        Me.T_Filter_Enamel_Box.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Filter_Enamel_Box.Name = "T_Filter_Enamel_Box"
        Me.T_Filter_Enamel_Box.Size = New System.Drawing.Size(328, 26)
        Me.T_Filter_Enamel_Box.TabIndex = 18816
        Me.T_Filter_Enamel_Box.Text = "Emay Box"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Gotham Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(455, 146)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(144, 18)
        Me.Label4.TabIndex = 18817
        Me.Label4.Text = "Enamel Box Filter"
        '
        'T_Filter_Laser_Box
        '
        Me.T_Filter_Laser_Box.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Filter_Laser_Box.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Filter_Laser_Box.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Filter_Laser_Box.ForeColor = System.Drawing.Color.Black
        Me.T_Filter_Laser_Box.Location = New System.Drawing.Point(597, 183)
        Me.T_Filter_Laser_Box.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Filter_Laser_Box.Name = "T_Filter_Laser_Box"
        Me.T_Filter_Laser_Box.Size = New System.Drawing.Size(328, 26)
        Me.T_Filter_Laser_Box.TabIndex = 18818
        Me.T_Filter_Laser_Box.Text = "-Laser"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Gotham Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Black
        Me.Label17.Location = New System.Drawing.Point(455, 187)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(129, 18)
        Me.Label17.TabIndex = 18819
        Me.Label17.Text = "Laser Box Filter"
        '
        'T_Filter_Management
        '
        Me.T_Filter_Management.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Filter_Management.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Filter_Management.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Filter_Management.ForeColor = System.Drawing.Color.Black
        Me.T_Filter_Management.Location = New System.Drawing.Point(597, 223)
        Me.T_Filter_Management.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Filter_Management.Name = "T_Filter_Management"
        Me.T_Filter_Management.Size = New System.Drawing.Size(328, 26)
        Me.T_Filter_Management.TabIndex = 18820
        Me.T_Filter_Management.Text = "-Management"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Gotham Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.Black
        Me.Label24.Location = New System.Drawing.Point(455, 227)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(105, 18)
        Me.Label24.TabIndex = 18821
        Me.Label24.Text = "Management"
        '
        'T_Filter_Polish_Emay
        '
        Me.T_Filter_Polish_Emay.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Filter_Polish_Emay.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Filter_Polish_Emay.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Filter_Polish_Emay.ForeColor = System.Drawing.Color.Black
        Me.T_Filter_Polish_Emay.Location = New System.Drawing.Point(1158, 58)
        Me.T_Filter_Polish_Emay.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Filter_Polish_Emay.Name = "T_Filter_Polish_Emay"
        Me.T_Filter_Polish_Emay.Size = New System.Drawing.Size(328, 26)
        Me.T_Filter_Polish_Emay.TabIndex = 18822
        Me.T_Filter_Polish_Emay.Text = "-Polish Emay"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Gotham Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.Black
        Me.Label25.Location = New System.Drawing.Point(1016, 62)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(116, 18)
        Me.Label25.TabIndex = 18823
        Me.Label25.Text = "Polish Enamel"
        '
        'T_Filter_Electro_Polish
        '
        Me.T_Filter_Electro_Polish.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Filter_Electro_Polish.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Filter_Electro_Polish.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Filter_Electro_Polish.ForeColor = System.Drawing.Color.Black
        Me.T_Filter_Electro_Polish.Location = New System.Drawing.Point(1158, 102)
        Me.T_Filter_Electro_Polish.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Filter_Electro_Polish.Name = "T_Filter_Electro_Polish"
        Me.T_Filter_Electro_Polish.Size = New System.Drawing.Size(328, 26)
        Me.T_Filter_Electro_Polish.TabIndex = 18824
        Me.T_Filter_Electro_Polish.Text = "-electropolish from"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Gotham Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.Black
        Me.Label26.Location = New System.Drawing.Point(1016, 106)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(115, 18)
        Me.Label26.TabIndex = 18825
        Me.Label26.Text = "Electro Polish"
        '
        'T_Filter_Electro_New
        '
        Me.T_Filter_Electro_New.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Filter_Electro_New.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Filter_Electro_New.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Filter_Electro_New.ForeColor = System.Drawing.Color.Black
        Me.T_Filter_Electro_New.Location = New System.Drawing.Point(1158, 146)
        Me.T_Filter_Electro_New.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Filter_Electro_New.Name = "T_Filter_Electro_New"
        Me.T_Filter_Electro_New.Size = New System.Drawing.Size(328, 26)
        Me.T_Filter_Electro_New.TabIndex = 18826
        Me.T_Filter_Electro_New.Text = "-electropolish New from"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Gotham Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.Black
        Me.Label27.Location = New System.Drawing.Point(1016, 150)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(102, 18)
        Me.Label27.TabIndex = 18827
        Me.Label27.Text = "New Electro"
        '
        'T_Filter_Bombing
        '
        Me.T_Filter_Bombing.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Filter_Bombing.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Filter_Bombing.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Filter_Bombing.ForeColor = System.Drawing.Color.Black
        Me.T_Filter_Bombing.Location = New System.Drawing.Point(1158, 187)
        Me.T_Filter_Bombing.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Filter_Bombing.Name = "T_Filter_Bombing"
        Me.T_Filter_Bombing.Size = New System.Drawing.Size(328, 26)
        Me.T_Filter_Bombing.TabIndex = 18828
        Me.T_Filter_Bombing.Text = "BOMBING NEW"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Gotham Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.ForeColor = System.Drawing.Color.Black
        Me.Label28.Location = New System.Drawing.Point(1016, 191)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(77, 18)
        Me.Label28.TabIndex = 18829
        Me.Label28.Text = "Bombing"
        '
        'T_Filter_Casting
        '
        Me.T_Filter_Casting.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Filter_Casting.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Filter_Casting.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Filter_Casting.ForeColor = System.Drawing.Color.Black
        Me.T_Filter_Casting.Location = New System.Drawing.Point(1158, 227)
        Me.T_Filter_Casting.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Filter_Casting.Name = "T_Filter_Casting"
        Me.T_Filter_Casting.Size = New System.Drawing.Size(328, 26)
        Me.T_Filter_Casting.TabIndex = 18830
        Me.T_Filter_Casting.Text = "-Casting"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Gotham Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.Color.Black
        Me.Label29.Location = New System.Drawing.Point(1016, 235)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(66, 18)
        Me.Label29.TabIndex = 18831
        Me.Label29.Text = "Casting"
        '
        'T_Loss_Sedeker
        '
        Me.T_Loss_Sedeker.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Loss_Sedeker.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Loss_Sedeker.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Loss_Sedeker.ForeColor = System.Drawing.Color.Black
        Me.T_Loss_Sedeker.Location = New System.Drawing.Point(597, 270)
        Me.T_Loss_Sedeker.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Loss_Sedeker.Name = "T_Loss_Sedeker"
        Me.T_Loss_Sedeker.Size = New System.Drawing.Size(328, 26)
        Me.T_Loss_Sedeker.TabIndex = 18832
        Me.T_Loss_Sedeker.Text = "Loss"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Gotham Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.ForeColor = System.Drawing.Color.Black
        Me.Label31.Location = New System.Drawing.Point(455, 274)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(110, 18)
        Me.Label31.TabIndex = 18833
        Me.Label31.Text = "Loss Sedeker"
        '
        'Frm_Reports_Torrinia_Summary2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1767, 826)
        Me.Controls.Add(Me.T_Loss_Sedeker)
        Me.Controls.Add(Me.Label31)
        Me.Controls.Add(Me.T_Filter_Casting)
        Me.Controls.Add(Me.Label29)
        Me.Controls.Add(Me.T_Filter_Bombing)
        Me.Controls.Add(Me.Label28)
        Me.Controls.Add(Me.T_Filter_Electro_New)
        Me.Controls.Add(Me.Label27)
        Me.Controls.Add(Me.T_Filter_Electro_Polish)
        Me.Controls.Add(Me.Label26)
        Me.Controls.Add(Me.T_Filter_Polish_Emay)
        Me.Controls.Add(Me.Label25)
        Me.Controls.Add(Me.T_Filter_Management)
        Me.Controls.Add(Me.Label24)
        Me.Controls.Add(Me.T_Filter_Laser_Box)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.T_Filter_Enamel_Box)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.T_Filter_Polish_Box)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.T_Filter_Setting)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.T_Filter_Sedeker)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.T_Filter_Hoover)
        Me.Controls.Add(Me.DTP_From)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.DTP_To)
        Me.Controls.Add(Me.B_Close)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Frm_Reports_Torrinia_Summary2"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "           "
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As Label
    Friend WithEvents T_Sedeker_Boxes As TextBox
    Friend WithEvents T_Management As TextBox
    Friend WithEvents T_Setting_Box As TextBox
    Friend WithEvents T_Laser_Box As TextBox
    Friend WithEvents T_Enamel_Box As TextBox
    Friend WithEvents T_Polish_Box As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents Label2 As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents T_Wara2_Ezez As TextBox
    Friend WithEvents Label10 As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents Label12 As Label
    Friend WithEvents T_Setting_Brade As TextBox
    Friend WithEvents Label13 As Label
    Friend WithEvents T_Bombing As TextBox
    Friend WithEvents Label14 As Label
    Friend WithEvents T_Polish As TextBox
    Friend WithEvents T_New_Electro As TextBox
    Friend WithEvents T_Polish_With_Enamel As TextBox
    Friend WithEvents T_Electro As TextBox
    Friend WithEvents GroupBox3 As GroupBox
    Friend WithEvents Label16 As Label
    Friend WithEvents T_Sedeker As TextBox
    Friend WithEvents Label18 As Label
    Friend WithEvents T_Casting As TextBox
    Friend WithEvents B_Close As Button
    Friend WithEvents Label15 As Label
    Friend WithEvents DTP_From As DateTimePicker
    Friend WithEvents Label19 As Label
    Friend WithEvents DTP_To As DateTimePicker
    Friend WithEvents T_Filter_Hoover As TextBox
    Friend WithEvents Label21 As Label
    Friend WithEvents Button1 As Button
    Friend WithEvents T_Filter_Sedeker As TextBox
    Friend WithEvents Label20 As Label
    Friend WithEvents T_Filter_Setting As TextBox
    Friend WithEvents Label22 As Label
    Friend WithEvents T_Filter_Polish_Box As TextBox
    Friend WithEvents Label23 As Label
    Friend WithEvents T_Filter_Enamel_Box As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents T_Filter_Laser_Box As TextBox
    Friend WithEvents Label17 As Label
    Friend WithEvents T_Filter_Management As TextBox
    Friend WithEvents Label24 As Label
    Friend WithEvents T_Filter_Polish_Emay As TextBox
    Friend WithEvents Label25 As Label
    Friend WithEvents T_Filter_Electro_Polish As TextBox
    Friend WithEvents Label26 As Label
    Friend WithEvents T_Filter_Electro_New As TextBox
    Friend WithEvents Label27 As Label
    Friend WithEvents T_Filter_Bombing As TextBox
    Friend WithEvents Label28 As Label
    Friend WithEvents T_Filter_Casting As TextBox
    Friend WithEvents Label29 As Label
    Friend WithEvents Label30 As Label
    Friend WithEvents T_Polish_Enamel_Box As TextBox
    Friend WithEvents T_Loss_Sedeker As TextBox
    Friend WithEvents Label31 As Label
End Class
