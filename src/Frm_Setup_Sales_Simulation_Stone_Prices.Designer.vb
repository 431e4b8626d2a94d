<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class Frm_Setup_Sales_Simulation_Stone_Prices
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
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Setup_Sales_Simulation_Stone_Prices))
        Me.DG = New System.Windows.Forms.DataGridView()
        Me.Column1 = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.B_Delete = New System.Windows.Forms.Button()
        Me.B_Update = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.DG1 = New System.Windows.Forms.DataGridView()
        Me.T_Stone_Name = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.T_Range1 = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.T_Range2 = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.T_Range3 = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.T_Range4 = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.T_Range5 = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.T_Range10 = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.T_Range9 = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.T_Range8 = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.T_Range7 = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.T_Range6 = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.T_Range13 = New System.Windows.Forms.TextBox()
        Me.T_Range12 = New System.Windows.Forms.TextBox()
        Me.T_Range11 = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        CType(Me.DG, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DG1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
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
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DG.DefaultCellStyle = DataGridViewCellStyle2
        Me.DG.Location = New System.Drawing.Point(14, 268)
        Me.DG.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.DG.Name = "DG"
        Me.DG.RowHeadersVisible = False
        Me.DG.RowHeadersWidth = 51
        Me.DG.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DG.Size = New System.Drawing.Size(1484, 443)
        Me.DG.TabIndex = 166
        '
        'Column1
        '
        Me.Column1.HeaderText = ""
        Me.Column1.MinimumWidth = 6
        Me.Column1.Name = "Column1"
        Me.Column1.Text = "Select Item"
        Me.Column1.UseColumnTextForButtonValue = True
        Me.Column1.Width = 25
        '
        'Button4
        '
        Me.Button4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button4.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.Button4.FlatAppearance.BorderSize = 0
        Me.Button4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button4.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button4.ForeColor = System.Drawing.Color.White
        Me.Button4.Location = New System.Drawing.Point(1543, 666)
        Me.Button4.BackColor = System.Drawing.Color.gray
        Me.Button4.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(159, 55)
        Me.Button4.TabIndex = 165
        Me.Button4.Text = "CLOSE"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'B_Delete
        '
        Me.B_Delete.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Delete.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.B_Delete.FlatAppearance.BorderSize = 0
        Me.B_Delete.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Delete.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Delete.ForeColor = System.Drawing.Color.White
        Me.B_Delete.Location = New System.Drawing.Point(1543, 389)
        Me.B_Delete.BackColor = System.Drawing.Color.gray
        Me.B_Delete.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.B_Delete.Name = "B_Delete"
        Me.B_Delete.Size = New System.Drawing.Size(159, 55)
        Me.B_Delete.TabIndex = 164
        Me.B_Delete.Text = "DELETE"
        Me.B_Delete.UseVisualStyleBackColor = True
        Me.B_Delete.Visible = False
        '
        'B_Update
        '
        Me.B_Update.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Update.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.B_Update.FlatAppearance.BorderSize = 0
        Me.B_Update.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Update.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Update.ForeColor = System.Drawing.Color.White
        Me.B_Update.Location = New System.Drawing.Point(1543, 284)
        Me.B_Update.BackColor = System.Drawing.Color.gray
        Me.B_Update.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.B_Update.Name = "B_Update"
        Me.B_Update.Size = New System.Drawing.Size(159, 55)
        Me.B_Update.TabIndex = 163
        Me.B_Update.Text = "UPDATE"
        Me.B_Update.UseVisualStyleBackColor = True
        Me.B_Update.Visible = False
        '
        'Button1
        '
        Me.Button1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.Button1.FlatAppearance.BorderSize = 0
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.White
        Me.Button1.Location = New System.Drawing.Point(1543, 23)
        Me.Button1.BackColor = System.Drawing.Color.gray
        Me.Button1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(159, 55)
        Me.Button1.TabIndex = 162
        Me.Button1.Text = "ADD"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'DG1
        '
        Me.DG1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG1.Location = New System.Drawing.Point(149, 268)
        Me.DG1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.DG1.Name = "DG1"
        Me.DG1.RowHeadersWidth = 51
        Me.DG1.Size = New System.Drawing.Size(51, 65)
        Me.DG1.TabIndex = 161
        Me.DG1.Visible = False
        '
        'T_Stone_Name
        '
        Me.T_Stone_Name.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Stone_Name.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Stone_Name.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.75!)
        Me.T_Stone_Name.ForeColor = System.Drawing.Color.Black
        Me.T_Stone_Name.Location = New System.Drawing.Point(12, 32)
        Me.T_Stone_Name.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Stone_Name.Name = "T_Stone_Name"
        Me.T_Stone_Name.Size = New System.Drawing.Size(325, 24)
        Me.T_Stone_Name.TabIndex = 159
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(12, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(125, 20)
        Me.Label1.TabIndex = 160
        Me.Label1.Text = "STONE NAME"
        '
        'T_Range1
        '
        Me.T_Range1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Range1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Range1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.75!)
        Me.T_Range1.ForeColor = System.Drawing.Color.Black
        Me.T_Range1.Location = New System.Drawing.Point(373, 68)
        Me.T_Range1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Range1.Name = "T_Range1"
        Me.T_Range1.Size = New System.Drawing.Size(134, 24)
        Me.T_Range1.TabIndex = 167
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Fuchsia
        Me.Label2.Location = New System.Drawing.Point(373, 8)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(108, 20)
        Me.Label2.TabIndex = 168
        Me.Label2.Text = "0.10-0.20ct"
        '
        'T_Range2
        '
        Me.T_Range2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Range2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Range2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.75!)
        Me.T_Range2.ForeColor = System.Drawing.Color.Black
        Me.T_Range2.Location = New System.Drawing.Point(525, 68)
        Me.T_Range2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Range2.Name = "T_Range2"
        Me.T_Range2.Size = New System.Drawing.Size(134, 24)
        Me.T_Range2.TabIndex = 169
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Fuchsia
        Me.Label3.Location = New System.Drawing.Point(525, 8)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(108, 20)
        Me.Label3.TabIndex = 170
        Me.Label3.Text = "0.21-0.49ct"
        '
        'T_Range3
        '
        Me.T_Range3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Range3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Range3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.75!)
        Me.T_Range3.ForeColor = System.Drawing.Color.Black
        Me.T_Range3.Location = New System.Drawing.Point(680, 68)
        Me.T_Range3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Range3.Name = "T_Range3"
        Me.T_Range3.Size = New System.Drawing.Size(134, 24)
        Me.T_Range3.TabIndex = 171
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Fuchsia
        Me.Label4.Location = New System.Drawing.Point(680, 8)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(112, 20)
        Me.Label4.TabIndex = 172
        Me.Label4.Text = "0.50-0.99ct"
        '
        'T_Range4
        '
        Me.T_Range4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Range4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Range4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.75!)
        Me.T_Range4.ForeColor = System.Drawing.Color.Black
        Me.T_Range4.Location = New System.Drawing.Point(831, 68)
        Me.T_Range4.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Range4.Name = "T_Range4"
        Me.T_Range4.Size = New System.Drawing.Size(134, 24)
        Me.T_Range4.TabIndex = 173
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Fuchsia
        Me.Label5.Location = New System.Drawing.Point(831, 8)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(91, 20)
        Me.Label5.TabIndex = 174
        Me.Label5.Text = "1.0-1.49ct"
        '
        'T_Range5
        '
        Me.T_Range5.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Range5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Range5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.75!)
        Me.T_Range5.ForeColor = System.Drawing.Color.Black
        Me.T_Range5.Location = New System.Drawing.Point(982, 68)
        Me.T_Range5.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Range5.Name = "T_Range5"
        Me.T_Range5.Size = New System.Drawing.Size(134, 24)
        Me.T_Range5.TabIndex = 175
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Fuchsia
        Me.Label6.Location = New System.Drawing.Point(982, 8)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(89, 20)
        Me.Label6.TabIndex = 176
        Me.Label6.Text = "1.5-1.99ct"
        '
        'T_Range10
        '
        Me.T_Range10.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Range10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Range10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.75!)
        Me.T_Range10.ForeColor = System.Drawing.Color.Black
        Me.T_Range10.Location = New System.Drawing.Point(982, 160)
        Me.T_Range10.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Range10.Name = "T_Range10"
        Me.T_Range10.Size = New System.Drawing.Size(134, 24)
        Me.T_Range10.TabIndex = 185
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Fuchsia
        Me.Label7.Location = New System.Drawing.Point(982, 107)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(66, 20)
        Me.Label7.TabIndex = 186
        Me.Label7.Text = "4.0ct+"
        '
        'T_Range9
        '
        Me.T_Range9.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Range9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Range9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.75!)
        Me.T_Range9.ForeColor = System.Drawing.Color.Black
        Me.T_Range9.Location = New System.Drawing.Point(831, 160)
        Me.T_Range9.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Range9.Name = "T_Range9"
        Me.T_Range9.Size = New System.Drawing.Size(134, 24)
        Me.T_Range9.TabIndex = 183
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Fuchsia
        Me.Label8.Location = New System.Drawing.Point(831, 107)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(110, 20)
        Me.Label8.TabIndex = 184
        Me.Label8.Text = "3.50-3.99ct"
        '
        'T_Range8
        '
        Me.T_Range8.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Range8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Range8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.75!)
        Me.T_Range8.ForeColor = System.Drawing.Color.Black
        Me.T_Range8.Location = New System.Drawing.Point(680, 160)
        Me.T_Range8.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Range8.Name = "T_Range8"
        Me.T_Range8.Size = New System.Drawing.Size(134, 24)
        Me.T_Range8.TabIndex = 181
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Fuchsia
        Me.Label9.Location = New System.Drawing.Point(680, 107)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(100, 20)
        Me.Label9.TabIndex = 182
        Me.Label9.Text = "3.0-3.49ct"
        '
        'T_Range7
        '
        Me.T_Range7.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Range7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Range7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.75!)
        Me.T_Range7.ForeColor = System.Drawing.Color.Black
        Me.T_Range7.Location = New System.Drawing.Point(525, 160)
        Me.T_Range7.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Range7.Name = "T_Range7"
        Me.T_Range7.Size = New System.Drawing.Size(134, 24)
        Me.T_Range7.TabIndex = 179
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Fuchsia
        Me.Label10.Location = New System.Drawing.Point(525, 107)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(98, 20)
        Me.Label10.TabIndex = 180
        Me.Label10.Text = "2.5-2.99ct"
        '
        'T_Range6
        '
        Me.T_Range6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Range6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Range6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.75!)
        Me.T_Range6.ForeColor = System.Drawing.Color.Black
        Me.T_Range6.Location = New System.Drawing.Point(373, 160)
        Me.T_Range6.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Range6.Name = "T_Range6"
        Me.T_Range6.Size = New System.Drawing.Size(134, 24)
        Me.T_Range6.TabIndex = 177
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Fuchsia
        Me.Label11.Location = New System.Drawing.Point(373, 107)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(100, 20)
        Me.Label11.TabIndex = 178
        Me.Label11.Text = "2.0-2.49ct"
        '
        'T_Range13
        '
        Me.T_Range13.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Range13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Range13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.75!)
        Me.T_Range13.ForeColor = System.Drawing.Color.Black
        Me.T_Range13.Location = New System.Drawing.Point(680, 236)
        Me.T_Range13.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Range13.Name = "T_Range13"
        Me.T_Range13.Size = New System.Drawing.Size(134, 24)
        Me.T_Range13.TabIndex = 191
        '
        'T_Range12
        '
        Me.T_Range12.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Range12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Range12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.75!)
        Me.T_Range12.ForeColor = System.Drawing.Color.Black
        Me.T_Range12.Location = New System.Drawing.Point(525, 236)
        Me.T_Range12.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Range12.Name = "T_Range12"
        Me.T_Range12.Size = New System.Drawing.Size(134, 24)
        Me.T_Range12.TabIndex = 189
        '
        'T_Range11
        '
        Me.T_Range11.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Range11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Range11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.75!)
        Me.T_Range11.ForeColor = System.Drawing.Color.Black
        Me.T_Range11.Location = New System.Drawing.Point(373, 236)
        Me.T_Range11.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Range11.Name = "T_Range11"
        Me.T_Range11.Size = New System.Drawing.Size(134, 24)
        Me.T_Range11.TabIndex = 187
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Fuchsia
        Me.Label12.Location = New System.Drawing.Point(12, 86)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(137, 20)
        Me.Label12.TabIndex = 193
        Me.Label12.Text = "GEMS RANGES"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Red
        Me.Label13.Location = New System.Drawing.Point(12, 126)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(174, 20)
        Me.Label13.TabIndex = 194
        Me.Label13.Text = "DIAMOND RANGES"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Red
        Me.Label17.Location = New System.Drawing.Point(982, 36)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(114, 20)
        Me.Label17.TabIndex = 199
        Me.Label17.Text = "0.40-0.49ct"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.Red
        Me.Label18.Location = New System.Drawing.Point(831, 36)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(95, 20)
        Me.Label18.TabIndex = 198
        Me.Label18.Text = "0.30-0.39ct"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.Red
        Me.Label19.Location = New System.Drawing.Point(680, 36)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(112, 20)
        Me.Label19.TabIndex = 197
        Me.Label19.Text = "0.20-0.29ct"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.Red
        Me.Label20.Location = New System.Drawing.Point(525, 36)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(97, 20)
        Me.Label20.TabIndex = 196
        Me.Label20.Text = "0.11-0.19ct"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.Red
        Me.Label21.Location = New System.Drawing.Point(373, 36)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(104, 20)
        Me.Label21.TabIndex = 195
        Me.Label21.Text = "0.01-0.10ct"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.Red
        Me.Label22.Location = New System.Drawing.Point(12, 166)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(200, 20)
        Me.Label22.TabIndex = 200
        Me.Label22.Text = "CHAMPAGNE RANGES"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.Red
        Me.Label23.Location = New System.Drawing.Point(982, 136)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(97, 20)
        Me.Label23.TabIndex = 205
        Me.Label23.Text = "1.21-1.49ct"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.Red
        Me.Label24.Location = New System.Drawing.Point(831, 136)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(91, 20)
        Me.Label24.TabIndex = 204
        Me.Label24.Text = "1.0-1.20ct"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.Red
        Me.Label25.Location = New System.Drawing.Point(680, 136)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(112, 20)
        Me.Label25.TabIndex = 203
        Me.Label25.Text = "0.90-0.99ct"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.Red
        Me.Label26.Location = New System.Drawing.Point(525, 136)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(99, 20)
        Me.Label26.TabIndex = 202
        Me.Label26.Text = "0.7-0.89ct"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.Red
        Me.Label27.Location = New System.Drawing.Point(373, 136)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(100, 20)
        Me.Label27.TabIndex = 201
        Me.Label27.Text = "0.5-0.69ct"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Red
        Me.Label14.Location = New System.Drawing.Point(680, 212)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(99, 20)
        Me.Label14.TabIndex = 208
        Me.Label14.Text = "2.0-2.99ct"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Red
        Me.Label15.Location = New System.Drawing.Point(525, 212)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(101, 20)
        Me.Label15.TabIndex = 207
        Me.Label15.Text = "1.80-1.99ct"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Red
        Me.Label16.Location = New System.Drawing.Point(373, 212)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(101, 20)
        Me.Label16.TabIndex = 206
        Me.Label16.Text = "1.50-1.79ct"
        '
        'Frm_Setup_Sales_Simulation_Stone_Prices
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1754, 743)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.Label24)
        Me.Controls.Add(Me.Label25)
        Me.Controls.Add(Me.Label26)
        Me.Controls.Add(Me.Label27)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.T_Range13)
        Me.Controls.Add(Me.T_Range12)
        Me.Controls.Add(Me.T_Range11)
        Me.Controls.Add(Me.T_Range10)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.T_Range9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.T_Range8)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.T_Range7)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.T_Range6)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.T_Range5)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.T_Range4)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.T_Range3)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.T_Range2)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.T_Range1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.DG)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.B_Delete)
        Me.Controls.Add(Me.B_Update)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.DG1)
        Me.Controls.Add(Me.T_Stone_Name)
        Me.Controls.Add(Me.Label1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Frm_Setup_Sales_Simulation_Stone_Prices"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Sales Simulation Stone Prices"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.DG, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DG1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents DG As System.Windows.Forms.DataGridView
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents B_Delete As System.Windows.Forms.Button
    Friend WithEvents B_Update As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents DG1 As System.Windows.Forms.DataGridView
    Friend WithEvents T_Stone_Name As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents T_Range1 As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents T_Range2 As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents T_Range3 As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents T_Range4 As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents T_Range5 As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents T_Range10 As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents T_Range9 As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents T_Range8 As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents T_Range7 As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents T_Range6 As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents T_Range13 As System.Windows.Forms.TextBox
    Friend WithEvents T_Range12 As System.Windows.Forms.TextBox
    Friend WithEvents T_Range11 As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
End Class
