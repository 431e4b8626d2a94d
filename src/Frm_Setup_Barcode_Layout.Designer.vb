<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Setup_Barcode_Layout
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Setup_Barcode_Layout))
        Me.T_Tag_Width = New System.Windows.Forms.TextBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.T_Tag_Height = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.T_Tag_Gap = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.T_L1_X = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.T_L1_Y = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.T_L1_Size = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.T_L2_Size = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.T_L2_Y = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.T_L2_X = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.T_L3_Size = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.T_L3_Y = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.T_L3_X = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.T_L4_Size = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.T_L4_Y = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.T_L4_X = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.T_L5_Size = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.T_L5_Y = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.T_L5_X = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.T_L6_Size = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.T_L6_Y = New System.Windows.Forms.TextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.T_L6_X = New System.Windows.Forms.TextBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.T_Barcode_Y = New System.Windows.Forms.TextBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.T_Barcode_X = New System.Windows.Forms.TextBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.T_QRcode_Y = New System.Windows.Forms.TextBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.T_QRcode_X = New System.Windows.Forms.TextBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.B_Save = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'T_Tag_Width
        '
        Me.T_Tag_Width.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Tag_Width.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Tag_Width.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Tag_Width.ForeColor = System.Drawing.Color.Black
        Me.T_Tag_Width.Location = New System.Drawing.Point(238, 26)
        Me.T_Tag_Width.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Tag_Width.Name = "T_Tag_Width"
        Me.T_Tag_Width.Size = New System.Drawing.Size(175, 28)
        Me.T_Tag_Width.TabIndex = 18697
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.ForeColor = System.Drawing.Color.Black
        Me.Label31.Location = New System.Drawing.Point(21, 35)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(97, 20)
        Me.Label31.TabIndex = 18698
        Me.Label31.Text = "Tag Width"
        '
        'T_Tag_Height
        '
        Me.T_Tag_Height.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Tag_Height.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Tag_Height.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Tag_Height.ForeColor = System.Drawing.Color.Black
        Me.T_Tag_Height.Location = New System.Drawing.Point(238, 60)
        Me.T_Tag_Height.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Tag_Height.Name = "T_Tag_Height"
        Me.T_Tag_Height.Size = New System.Drawing.Size(175, 28)
        Me.T_Tag_Height.TabIndex = 18699
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(21, 69)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(101, 20)
        Me.Label1.TabIndex = 18700
        Me.Label1.Text = "Tag Height"
        '
        'T_Tag_Gap
        '
        Me.T_Tag_Gap.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Tag_Gap.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Tag_Gap.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Tag_Gap.ForeColor = System.Drawing.Color.Black
        Me.T_Tag_Gap.Location = New System.Drawing.Point(238, 98)
        Me.T_Tag_Gap.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Tag_Gap.Name = "T_Tag_Gap"
        Me.T_Tag_Gap.Size = New System.Drawing.Size(175, 28)
        Me.T_Tag_Gap.TabIndex = 18701
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(21, 104)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(167, 20)
        Me.Label2.TabIndex = 18702
        Me.Label2.Text = "Gap Between Tags"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(21, 239)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(53, 20)
        Me.Label3.TabIndex = 18703
        Me.Label3.Text = "Line1"
        '
        'T_L1_X
        '
        Me.T_L1_X.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_L1_X.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_L1_X.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_L1_X.ForeColor = System.Drawing.Color.Black
        Me.T_L1_X.Location = New System.Drawing.Point(121, 236)
        Me.T_L1_X.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_L1_X.Name = "T_L1_X"
        Me.T_L1_X.Size = New System.Drawing.Size(73, 28)
        Me.T_L1_X.TabIndex = 18704
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(131, 212)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(63, 20)
        Me.Label4.TabIndex = 18705
        Me.Label4.Text = "X Axis"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(233, 209)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(63, 20)
        Me.Label5.TabIndex = 18707
        Me.Label5.Text = "Y Axis"
        '
        'T_L1_Y
        '
        Me.T_L1_Y.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_L1_Y.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_L1_Y.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_L1_Y.ForeColor = System.Drawing.Color.Black
        Me.T_L1_Y.Location = New System.Drawing.Point(223, 233)
        Me.T_L1_Y.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_L1_Y.Name = "T_L1_Y"
        Me.T_L1_Y.Size = New System.Drawing.Size(73, 28)
        Me.T_L1_Y.TabIndex = 18706
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(337, 209)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(45, 20)
        Me.Label6.TabIndex = 18709
        Me.Label6.Text = "Size"
        '
        'T_L1_Size
        '
        Me.T_L1_Size.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_L1_Size.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_L1_Size.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_L1_Size.ForeColor = System.Drawing.Color.Black
        Me.T_L1_Size.Location = New System.Drawing.Point(327, 233)
        Me.T_L1_Size.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_L1_Size.Name = "T_L1_Size"
        Me.T_L1_Size.Size = New System.Drawing.Size(73, 28)
        Me.T_L1_Size.TabIndex = 18708
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(337, 284)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(45, 20)
        Me.Label7.TabIndex = 18716
        Me.Label7.Text = "Size"
        '
        'T_L2_Size
        '
        Me.T_L2_Size.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_L2_Size.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_L2_Size.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_L2_Size.ForeColor = System.Drawing.Color.Black
        Me.T_L2_Size.Location = New System.Drawing.Point(327, 308)
        Me.T_L2_Size.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_L2_Size.Name = "T_L2_Size"
        Me.T_L2_Size.Size = New System.Drawing.Size(73, 28)
        Me.T_L2_Size.TabIndex = 18715
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(233, 284)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(63, 20)
        Me.Label8.TabIndex = 18714
        Me.Label8.Text = "Y Axis"
        '
        'T_L2_Y
        '
        Me.T_L2_Y.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_L2_Y.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_L2_Y.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_L2_Y.ForeColor = System.Drawing.Color.Black
        Me.T_L2_Y.Location = New System.Drawing.Point(223, 308)
        Me.T_L2_Y.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_L2_Y.Name = "T_L2_Y"
        Me.T_L2_Y.Size = New System.Drawing.Size(73, 28)
        Me.T_L2_Y.TabIndex = 18713
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(131, 287)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(63, 20)
        Me.Label9.TabIndex = 18712
        Me.Label9.Text = "X Axis"
        '
        'T_L2_X
        '
        Me.T_L2_X.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_L2_X.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_L2_X.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_L2_X.ForeColor = System.Drawing.Color.Black
        Me.T_L2_X.Location = New System.Drawing.Point(121, 311)
        Me.T_L2_X.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_L2_X.Name = "T_L2_X"
        Me.T_L2_X.Size = New System.Drawing.Size(73, 28)
        Me.T_L2_X.TabIndex = 18711
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(21, 314)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(57, 20)
        Me.Label10.TabIndex = 18710
        Me.Label10.Text = "Line2"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(337, 367)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(45, 20)
        Me.Label11.TabIndex = 18723
        Me.Label11.Text = "Size"
        '
        'T_L3_Size
        '
        Me.T_L3_Size.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_L3_Size.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_L3_Size.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_L3_Size.ForeColor = System.Drawing.Color.Black
        Me.T_L3_Size.Location = New System.Drawing.Point(327, 391)
        Me.T_L3_Size.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_L3_Size.Name = "T_L3_Size"
        Me.T_L3_Size.Size = New System.Drawing.Size(73, 28)
        Me.T_L3_Size.TabIndex = 18722
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(233, 367)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(63, 20)
        Me.Label12.TabIndex = 18721
        Me.Label12.Text = "Y Axis"
        '
        'T_L3_Y
        '
        Me.T_L3_Y.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_L3_Y.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_L3_Y.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_L3_Y.ForeColor = System.Drawing.Color.Black
        Me.T_L3_Y.Location = New System.Drawing.Point(223, 391)
        Me.T_L3_Y.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_L3_Y.Name = "T_L3_Y"
        Me.T_L3_Y.Size = New System.Drawing.Size(73, 28)
        Me.T_L3_Y.TabIndex = 18720
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Location = New System.Drawing.Point(131, 370)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(63, 20)
        Me.Label13.TabIndex = 18719
        Me.Label13.Text = "X Axis"
        '
        'T_L3_X
        '
        Me.T_L3_X.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_L3_X.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_L3_X.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_L3_X.ForeColor = System.Drawing.Color.Black
        Me.T_L3_X.Location = New System.Drawing.Point(121, 394)
        Me.T_L3_X.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_L3_X.Name = "T_L3_X"
        Me.T_L3_X.Size = New System.Drawing.Size(73, 28)
        Me.T_L3_X.TabIndex = 18718
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.Location = New System.Drawing.Point(21, 397)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(57, 20)
        Me.Label14.TabIndex = 18717
        Me.Label14.Text = "Line3"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Location = New System.Drawing.Point(337, 455)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(45, 20)
        Me.Label15.TabIndex = 18730
        Me.Label15.Text = "Size"
        '
        'T_L4_Size
        '
        Me.T_L4_Size.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_L4_Size.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_L4_Size.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_L4_Size.ForeColor = System.Drawing.Color.Black
        Me.T_L4_Size.Location = New System.Drawing.Point(327, 479)
        Me.T_L4_Size.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_L4_Size.Name = "T_L4_Size"
        Me.T_L4_Size.Size = New System.Drawing.Size(73, 28)
        Me.T_L4_Size.TabIndex = 18729
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Black
        Me.Label16.Location = New System.Drawing.Point(233, 455)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(63, 20)
        Me.Label16.TabIndex = 18728
        Me.Label16.Text = "Y Axis"
        '
        'T_L4_Y
        '
        Me.T_L4_Y.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_L4_Y.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_L4_Y.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_L4_Y.ForeColor = System.Drawing.Color.Black
        Me.T_L4_Y.Location = New System.Drawing.Point(223, 479)
        Me.T_L4_Y.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_L4_Y.Name = "T_L4_Y"
        Me.T_L4_Y.Size = New System.Drawing.Size(73, 28)
        Me.T_L4_Y.TabIndex = 18727
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Black
        Me.Label17.Location = New System.Drawing.Point(131, 458)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(63, 20)
        Me.Label17.TabIndex = 18726
        Me.Label17.Text = "X Axis"
        '
        'T_L4_X
        '
        Me.T_L4_X.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_L4_X.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_L4_X.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_L4_X.ForeColor = System.Drawing.Color.Black
        Me.T_L4_X.Location = New System.Drawing.Point(121, 482)
        Me.T_L4_X.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_L4_X.Name = "T_L4_X"
        Me.T_L4_X.Size = New System.Drawing.Size(73, 28)
        Me.T_L4_X.TabIndex = 18725
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.Black
        Me.Label18.Location = New System.Drawing.Point(21, 485)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(58, 20)
        Me.Label18.TabIndex = 18724
        Me.Label18.Text = "Line4"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.Black
        Me.Label19.Location = New System.Drawing.Point(337, 537)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(45, 20)
        Me.Label19.TabIndex = 18737
        Me.Label19.Text = "Size"
        '
        'T_L5_Size
        '
        Me.T_L5_Size.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_L5_Size.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_L5_Size.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_L5_Size.ForeColor = System.Drawing.Color.Black
        Me.T_L5_Size.Location = New System.Drawing.Point(327, 561)
        Me.T_L5_Size.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_L5_Size.Name = "T_L5_Size"
        Me.T_L5_Size.Size = New System.Drawing.Size(73, 28)
        Me.T_L5_Size.TabIndex = 18736
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.Black
        Me.Label20.Location = New System.Drawing.Point(233, 537)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(63, 20)
        Me.Label20.TabIndex = 18735
        Me.Label20.Text = "Y Axis"
        '
        'T_L5_Y
        '
        Me.T_L5_Y.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_L5_Y.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_L5_Y.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_L5_Y.ForeColor = System.Drawing.Color.Black
        Me.T_L5_Y.Location = New System.Drawing.Point(223, 561)
        Me.T_L5_Y.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_L5_Y.Name = "T_L5_Y"
        Me.T_L5_Y.Size = New System.Drawing.Size(73, 28)
        Me.T_L5_Y.TabIndex = 18734
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.Black
        Me.Label21.Location = New System.Drawing.Point(131, 540)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(63, 20)
        Me.Label21.TabIndex = 18733
        Me.Label21.Text = "X Axis"
        '
        'T_L5_X
        '
        Me.T_L5_X.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_L5_X.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_L5_X.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_L5_X.ForeColor = System.Drawing.Color.Black
        Me.T_L5_X.Location = New System.Drawing.Point(121, 564)
        Me.T_L5_X.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_L5_X.Name = "T_L5_X"
        Me.T_L5_X.Size = New System.Drawing.Size(73, 28)
        Me.T_L5_X.TabIndex = 18732
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.Black
        Me.Label22.Location = New System.Drawing.Point(21, 567)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(57, 20)
        Me.Label22.TabIndex = 18731
        Me.Label22.Text = "Line5"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.Black
        Me.Label23.Location = New System.Drawing.Point(337, 623)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(45, 20)
        Me.Label23.TabIndex = 18744
        Me.Label23.Text = "Size"
        '
        'T_L6_Size
        '
        Me.T_L6_Size.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_L6_Size.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_L6_Size.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_L6_Size.ForeColor = System.Drawing.Color.Black
        Me.T_L6_Size.Location = New System.Drawing.Point(327, 647)
        Me.T_L6_Size.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_L6_Size.Name = "T_L6_Size"
        Me.T_L6_Size.Size = New System.Drawing.Size(73, 28)
        Me.T_L6_Size.TabIndex = 18743
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.Black
        Me.Label24.Location = New System.Drawing.Point(233, 623)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(63, 20)
        Me.Label24.TabIndex = 18742
        Me.Label24.Text = "Y Axis"
        '
        'T_L6_Y
        '
        Me.T_L6_Y.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_L6_Y.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_L6_Y.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_L6_Y.ForeColor = System.Drawing.Color.Black
        Me.T_L6_Y.Location = New System.Drawing.Point(223, 647)
        Me.T_L6_Y.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_L6_Y.Name = "T_L6_Y"
        Me.T_L6_Y.Size = New System.Drawing.Size(73, 28)
        Me.T_L6_Y.TabIndex = 18741
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.Black
        Me.Label25.Location = New System.Drawing.Point(131, 626)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(63, 20)
        Me.Label25.TabIndex = 18740
        Me.Label25.Text = "X Axis"
        '
        'T_L6_X
        '
        Me.T_L6_X.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_L6_X.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_L6_X.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_L6_X.ForeColor = System.Drawing.Color.Black
        Me.T_L6_X.Location = New System.Drawing.Point(121, 650)
        Me.T_L6_X.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_L6_X.Name = "T_L6_X"
        Me.T_L6_X.Size = New System.Drawing.Size(73, 28)
        Me.T_L6_X.TabIndex = 18739
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.Black
        Me.Label26.Location = New System.Drawing.Point(21, 653)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(57, 20)
        Me.Label26.TabIndex = 18738
        Me.Label26.Text = "Line6"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.Black
        Me.Label27.Location = New System.Drawing.Point(473, 239)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(80, 20)
        Me.Label27.TabIndex = 18746
        Me.Label27.Text = "Barcode"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.Color.Black
        Me.Label29.Location = New System.Drawing.Point(701, 215)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(63, 20)
        Me.Label29.TabIndex = 18750
        Me.Label29.Text = "Y Axis"
        '
        'T_Barcode_Y
        '
        Me.T_Barcode_Y.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Barcode_Y.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Barcode_Y.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Barcode_Y.ForeColor = System.Drawing.Color.Black
        Me.T_Barcode_Y.Location = New System.Drawing.Point(691, 239)
        Me.T_Barcode_Y.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Barcode_Y.Name = "T_Barcode_Y"
        Me.T_Barcode_Y.Size = New System.Drawing.Size(73, 28)
        Me.T_Barcode_Y.TabIndex = 18749
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.ForeColor = System.Drawing.Color.Black
        Me.Label30.Location = New System.Drawing.Point(599, 218)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(63, 20)
        Me.Label30.TabIndex = 18748
        Me.Label30.Text = "X Axis"
        '
        'T_Barcode_X
        '
        Me.T_Barcode_X.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Barcode_X.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Barcode_X.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Barcode_X.ForeColor = System.Drawing.Color.Black
        Me.T_Barcode_X.Location = New System.Drawing.Point(589, 242)
        Me.T_Barcode_X.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Barcode_X.Name = "T_Barcode_X"
        Me.T_Barcode_X.Size = New System.Drawing.Size(73, 28)
        Me.T_Barcode_X.TabIndex = 18747
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.ForeColor = System.Drawing.Color.Black
        Me.Label28.Location = New System.Drawing.Point(701, 287)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(63, 20)
        Me.Label28.TabIndex = 18755
        Me.Label28.Text = "Y Axis"
        '
        'T_QRcode_Y
        '
        Me.T_QRcode_Y.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_QRcode_Y.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_QRcode_Y.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_QRcode_Y.ForeColor = System.Drawing.Color.Black
        Me.T_QRcode_Y.Location = New System.Drawing.Point(691, 311)
        Me.T_QRcode_Y.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_QRcode_Y.Name = "T_QRcode_Y"
        Me.T_QRcode_Y.Size = New System.Drawing.Size(73, 28)
        Me.T_QRcode_Y.TabIndex = 18754
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.ForeColor = System.Drawing.Color.Black
        Me.Label32.Location = New System.Drawing.Point(599, 290)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(63, 20)
        Me.Label32.TabIndex = 18753
        Me.Label32.Text = "X Axis"
        '
        'T_QRcode_X
        '
        Me.T_QRcode_X.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_QRcode_X.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_QRcode_X.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_QRcode_X.ForeColor = System.Drawing.Color.Black
        Me.T_QRcode_X.Location = New System.Drawing.Point(589, 314)
        Me.T_QRcode_X.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_QRcode_X.Name = "T_QRcode_X"
        Me.T_QRcode_X.Size = New System.Drawing.Size(73, 28)
        Me.T_QRcode_X.TabIndex = 18752
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.ForeColor = System.Drawing.Color.Black
        Me.Label33.Location = New System.Drawing.Point(473, 311)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(91, 20)
        Me.Label33.TabIndex = 18751
        Me.Label33.Text = "QR CODE"
        '
        'B_Save
        '
        Me.B_Save.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Save.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.B_Save.FlatAppearance.BorderSize = 0
        Me.B_Save.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Save.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Save.ForeColor = System.Drawing.Color.White
        Me.B_Save.Location = New System.Drawing.Point(589, 619)
        Me.B_Save.BackColor = System.Drawing.Color.Gray
        Me.B_Save.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.B_Save.Name = "B_Save"
        Me.B_Save.Size = New System.Drawing.Size(175, 54)
        Me.B_Save.TabIndex = 18756
        Me.B_Save.Text = "Save Template"
        Me.B_Save.UseVisualStyleBackColor = True
        '
        'Frm_Setup_Barcode_Layout
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1105, 792)
        Me.Controls.Add(Me.B_Save)
        Me.Controls.Add(Me.Label28)
        Me.Controls.Add(Me.T_QRcode_Y)
        Me.Controls.Add(Me.Label32)
        Me.Controls.Add(Me.T_QRcode_X)
        Me.Controls.Add(Me.Label33)
        Me.Controls.Add(Me.Label29)
        Me.Controls.Add(Me.T_Barcode_Y)
        Me.Controls.Add(Me.Label30)
        Me.Controls.Add(Me.T_Barcode_X)
        Me.Controls.Add(Me.Label27)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.T_L6_Size)
        Me.Controls.Add(Me.Label24)
        Me.Controls.Add(Me.T_L6_Y)
        Me.Controls.Add(Me.Label25)
        Me.Controls.Add(Me.T_L6_X)
        Me.Controls.Add(Me.Label26)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.T_L5_Size)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.T_L5_Y)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.T_L5_X)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.T_L4_Size)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.T_L4_Y)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.T_L4_X)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.T_L3_Size)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.T_L3_Y)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.T_L3_X)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.T_L2_Size)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.T_L2_Y)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.T_L2_X)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.T_L1_Size)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.T_L1_Y)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.T_L1_X)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.T_Tag_Gap)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.T_Tag_Height)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.T_Tag_Width)
        Me.Controls.Add(Me.Label31)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Frm_Setup_Barcode_Layout"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Barcode Layout"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents T_Tag_Width As TextBox
    Friend WithEvents Label31 As Label
    Friend WithEvents T_Tag_Height As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents T_Tag_Gap As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents T_L1_X As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents T_L1_Y As TextBox
    Friend WithEvents Label6 As Label
    Friend WithEvents T_L1_Size As TextBox
    Friend WithEvents Label7 As Label
    Friend WithEvents T_L2_Size As TextBox
    Friend WithEvents Label8 As Label
    Friend WithEvents T_L2_Y As TextBox
    Friend WithEvents Label9 As Label
    Friend WithEvents T_L2_X As TextBox
    Friend WithEvents Label10 As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents T_L3_Size As TextBox
    Friend WithEvents Label12 As Label
    Friend WithEvents T_L3_Y As TextBox
    Friend WithEvents Label13 As Label
    Friend WithEvents T_L3_X As TextBox
    Friend WithEvents Label14 As Label
    Friend WithEvents Label15 As Label
    Friend WithEvents T_L4_Size As TextBox
    Friend WithEvents Label16 As Label
    Friend WithEvents T_L4_Y As TextBox
    Friend WithEvents Label17 As Label
    Friend WithEvents T_L4_X As TextBox
    Friend WithEvents Label18 As Label
    Friend WithEvents Label19 As Label
    Friend WithEvents T_L5_Size As TextBox
    Friend WithEvents Label20 As Label
    Friend WithEvents T_L5_Y As TextBox
    Friend WithEvents Label21 As Label
    Friend WithEvents T_L5_X As TextBox
    Friend WithEvents Label22 As Label
    Friend WithEvents Label23 As Label
    Friend WithEvents T_L6_Size As TextBox
    Friend WithEvents Label24 As Label
    Friend WithEvents T_L6_Y As TextBox
    Friend WithEvents Label25 As Label
    Friend WithEvents T_L6_X As TextBox
    Friend WithEvents Label26 As Label
    Friend WithEvents Label27 As Label
    Friend WithEvents Label29 As Label
    Friend WithEvents T_Barcode_Y As TextBox
    Friend WithEvents Label30 As Label
    Friend WithEvents T_Barcode_X As TextBox
    Friend WithEvents Label28 As Label
    Friend WithEvents T_QRcode_Y As TextBox
    Friend WithEvents Label32 As Label
    Friend WithEvents T_QRcode_X As TextBox
    Friend WithEvents Label33 As Label
    Friend WithEvents B_Save As Button
End Class
