<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Admin_Layout_Customization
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Admin_Layout_Customization))
        Me.GroupBoxButtonsCheckBoxes = New System.Windows.Forms.GroupBox()
        Me.B_Bts_CB_Fore_Color = New System.Windows.Forms.Button()
        Me.B_Bts_CB_Back_Color = New System.Windows.Forms.Button()
        Me.CB_Bts_CB_Italic = New System.Windows.Forms.CheckBox()
        Me.NUP_Bts_CB_Font_Size = New System.Windows.Forms.NumericUpDown()
        Me.CB_Bts_CB_Bold = New System.Windows.Forms.CheckBox()
        Me.CB_Bts_CB_Font = New System.Windows.Forms.ComboBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.L_Name = New System.Windows.Forms.Label()
        Me.B_Apply_Changes = New System.Windows.Forms.Button()
        Me.B_Cancel = New System.Windows.Forms.Button()
        Me.GroupBoxLabelsRadio = New System.Windows.Forms.GroupBox()
        Me.B_L_RB_Fore_Color = New System.Windows.Forms.Button()
        Me.B_L_RB_Back_Color = New System.Windows.Forms.Button()
        Me.CB_L_RB_Italic = New System.Windows.Forms.CheckBox()
        Me.NUP_L_RB_Font_Size = New System.Windows.Forms.NumericUpDown()
        Me.CB_L_RB_Bold = New System.Windows.Forms.CheckBox()
        Me.CB_L_RB_Font = New System.Windows.Forms.ComboBox()
        Me.GroupBoxTextbox = New System.Windows.Forms.GroupBox()
        Me.B_T_Fore_Color = New System.Windows.Forms.Button()
        Me.B_T_Back_Color = New System.Windows.Forms.Button()
        Me.CB_T_Italic = New System.Windows.Forms.CheckBox()
        Me.NUP_T_Font_Size = New System.Windows.Forms.NumericUpDown()
        Me.CB_T_Bold = New System.Windows.Forms.CheckBox()
        Me.CB_T_Font = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.GroupBoxMenues = New System.Windows.Forms.GroupBox()
        Me.B_M_Fore_Color = New System.Windows.Forms.Button()
        Me.B_M_Back_Color = New System.Windows.Forms.Button()
        Me.CB_M_Italic = New System.Windows.Forms.CheckBox()
        Me.NUP_M_Font_Size = New System.Windows.Forms.NumericUpDown()
        Me.CB_M_Bold = New System.Windows.Forms.CheckBox()
        Me.CB_M_Font = New System.Windows.Forms.ComboBox()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.TESTToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.TESTToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.TESTToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Test123ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Test124ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Test1235689ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.B_FRM_Back_Color = New System.Windows.Forms.Button()
        Me.CB_Template = New System.Windows.Forms.ComboBox()
        Me.L_Template = New System.Windows.Forms.Label()
        Me.B_Create_Template = New System.Windows.Forms.Button()
        Me.B_Delete_Template = New System.Windows.Forms.Button()
        Me.CB_Apply = New System.Windows.Forms.CheckBox()
        Me.B_Bts_CB_Mouse_Over_Back_Color = New System.Windows.Forms.Button()
        Me.GroupBoxButtonsCheckBoxes.SuspendLayout()
        CType(Me.NUP_Bts_CB_Font_Size, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.GroupBoxLabelsRadio.SuspendLayout()
        CType(Me.NUP_L_RB_Font_Size, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxTextbox.SuspendLayout()
        CType(Me.NUP_T_Font_Size, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.GroupBoxMenues.SuspendLayout()
        CType(Me.NUP_M_Font_Size, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel4.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBoxButtonsCheckBoxes
        '
        Me.GroupBoxButtonsCheckBoxes.Controls.Add(Me.B_Bts_CB_Mouse_Over_Back_Color)
        Me.GroupBoxButtonsCheckBoxes.Controls.Add(Me.B_Bts_CB_Fore_Color)
        Me.GroupBoxButtonsCheckBoxes.Controls.Add(Me.B_Bts_CB_Back_Color)
        Me.GroupBoxButtonsCheckBoxes.Controls.Add(Me.CB_Bts_CB_Italic)
        Me.GroupBoxButtonsCheckBoxes.Controls.Add(Me.NUP_Bts_CB_Font_Size)
        Me.GroupBoxButtonsCheckBoxes.Controls.Add(Me.CB_Bts_CB_Bold)
        Me.GroupBoxButtonsCheckBoxes.Controls.Add(Me.CB_Bts_CB_Font)
        Me.GroupBoxButtonsCheckBoxes.Location = New System.Drawing.Point(13, 216)
        Me.GroupBoxButtonsCheckBoxes.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBoxButtonsCheckBoxes.Name = "GroupBoxButtonsCheckBoxes"
        Me.GroupBoxButtonsCheckBoxes.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBoxButtonsCheckBoxes.Size = New System.Drawing.Size(201, 315)
        Me.GroupBoxButtonsCheckBoxes.TabIndex = 18818
        Me.GroupBoxButtonsCheckBoxes.TabStop = False
        Me.GroupBoxButtonsCheckBoxes.Text = "Customization Options For Buttons And Checkboxes"
        '
        'B_Bts_CB_Fore_Color
        '
        Me.B_Bts_CB_Fore_Color.BackColor = System.Drawing.Color.Gray
        Me.B_Bts_CB_Fore_Color.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Bts_CB_Fore_Color.ForeColor = System.Drawing.Color.White
        Me.B_Bts_CB_Fore_Color.Location = New System.Drawing.Point(93, 107)
        Me.B_Bts_CB_Fore_Color.Margin = New System.Windows.Forms.Padding(4)
        Me.B_Bts_CB_Fore_Color.Name = "B_Bts_CB_Fore_Color"
        Me.B_Bts_CB_Fore_Color.Size = New System.Drawing.Size(100, 58)
        Me.B_Bts_CB_Fore_Color.TabIndex = 18815
        Me.B_Bts_CB_Fore_Color.Text = "Choose Font Color"
        Me.B_Bts_CB_Fore_Color.UseVisualStyleBackColor = True
        '
        'B_Bts_CB_Back_Color
        '
        Me.B_Bts_CB_Back_Color.BackColor = System.Drawing.Color.Gray
        Me.B_Bts_CB_Back_Color.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Bts_CB_Back_Color.ForeColor = System.Drawing.Color.White
        Me.B_Bts_CB_Back_Color.Location = New System.Drawing.Point(13, 172)
        Me.B_Bts_CB_Back_Color.Margin = New System.Windows.Forms.Padding(4)
        Me.B_Bts_CB_Back_Color.Name = "B_Bts_CB_Back_Color"
        Me.B_Bts_CB_Back_Color.Size = New System.Drawing.Size(180, 59)
        Me.B_Bts_CB_Back_Color.TabIndex = 18815
        Me.B_Bts_CB_Back_Color.Text = "Choose Background Color"
        Me.B_Bts_CB_Back_Color.UseVisualStyleBackColor = True
        '
        'CB_Bts_CB_Italic
        '
        Me.CB_Bts_CB_Italic.AutoSize = True
        Me.CB_Bts_CB_Italic.BackColor = System.Drawing.Color.Gray
        Me.CB_Bts_CB_Italic.ForeColor = System.Drawing.Color.White
        Me.CB_Bts_CB_Italic.Location = New System.Drawing.Point(20, 142)
        Me.CB_Bts_CB_Italic.Margin = New System.Windows.Forms.Padding(4)
        Me.CB_Bts_CB_Italic.Name = "CB_Bts_CB_Italic"
        Me.CB_Bts_CB_Italic.Size = New System.Drawing.Size(58, 21)
        Me.CB_Bts_CB_Italic.TabIndex = 18816
        Me.CB_Bts_CB_Italic.Text = "Italic"
        Me.CB_Bts_CB_Italic.UseVisualStyleBackColor = True
        '
        'NUP_Bts_CB_Font_Size
        '
        Me.NUP_Bts_CB_Font_Size.Location = New System.Drawing.Point(21, 75)
        Me.NUP_Bts_CB_Font_Size.Margin = New System.Windows.Forms.Padding(4)
        Me.NUP_Bts_CB_Font_Size.Maximum = New Decimal(New Integer() {24, 0, 0, 0})
        Me.NUP_Bts_CB_Font_Size.Minimum = New Decimal(New Integer() {6, 0, 0, 0})
        Me.NUP_Bts_CB_Font_Size.Name = "NUP_Bts_CB_Font_Size"
        Me.NUP_Bts_CB_Font_Size.Size = New System.Drawing.Size(160, 22)
        Me.NUP_Bts_CB_Font_Size.TabIndex = 18815
        Me.NUP_Bts_CB_Font_Size.Value = New Decimal(New Integer() {8, 0, 0, 0})
        '
        'CB_Bts_CB_Bold
        '
        Me.CB_Bts_CB_Bold.AutoSize = True
        Me.CB_Bts_CB_Bold.BackColor = System.Drawing.Color.Gray
        Me.CB_Bts_CB_Bold.ForeColor = System.Drawing.Color.White
        Me.CB_Bts_CB_Bold.Location = New System.Drawing.Point(21, 113)
        Me.CB_Bts_CB_Bold.Margin = New System.Windows.Forms.Padding(4)
        Me.CB_Bts_CB_Bold.Name = "CB_Bts_CB_Bold"
        Me.CB_Bts_CB_Bold.Size = New System.Drawing.Size(58, 21)
        Me.CB_Bts_CB_Bold.TabIndex = 18815
        Me.CB_Bts_CB_Bold.Text = "Bold"
        Me.CB_Bts_CB_Bold.UseVisualStyleBackColor = True
        '
        'CB_Bts_CB_Font
        '
        Me.CB_Bts_CB_Font.BackColor = System.Drawing.Color.DimGray
        Me.CB_Bts_CB_Font.ForeColor = System.Drawing.Color.White
        Me.CB_Bts_CB_Font.FormattingEnabled = True
        Me.CB_Bts_CB_Font.Location = New System.Drawing.Point(20, 42)
        Me.CB_Bts_CB_Font.Margin = New System.Windows.Forms.Padding(4)
        Me.CB_Bts_CB_Font.Name = "CB_Bts_CB_Font"
        Me.CB_Bts_CB_Font.Size = New System.Drawing.Size(160, 24)
        Me.CB_Bts_CB_Font.TabIndex = 18815
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.CheckBox2)
        Me.Panel1.Controls.Add(Me.Button1)
        Me.Panel1.Controls.Add(Me.Button2)
        Me.Panel1.Controls.Add(Me.CheckBox1)
        Me.Panel1.Location = New System.Drawing.Point(264, 216)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(467, 218)
        Me.Panel1.TabIndex = 18820
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.Location = New System.Drawing.Point(285, 107)
        Me.CheckBox2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(123, 21)
        Me.CheckBox2.TabIndex = 18816
        Me.CheckBox2.Text = "Checkbox Test"
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.Gray
        Me.Button1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.Button1.FlatAppearance.BorderSize = 0
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 13.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.White
        Me.Button1.Location = New System.Drawing.Point(45, 155)
        Me.Button1.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(372, 59)
        Me.Button1.TabIndex = 18815
        Me.Button1.Text = "TEST BUTTON"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.Gray
        Me.Button2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button2.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.Button2.FlatAppearance.BorderSize = 0
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button2.Font = New System.Drawing.Font("Microsoft Sans Serif", 13.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.ForeColor = System.Drawing.Color.White
        Me.Button2.Location = New System.Drawing.Point(45, 21)
        Me.Button2.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(372, 59)
        Me.Button2.TabIndex = 18814
        Me.Button2.Text = "TEST BUTTON"
        Me.Button2.UseVisualStyleBackColor = False
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Location = New System.Drawing.Point(45, 113)
        Me.CheckBox1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(123, 21)
        Me.CheckBox1.TabIndex = 18813
        Me.CheckBox1.Text = "Checkbox Test"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'L_Name
        '
        Me.L_Name.AutoSize = True
        Me.L_Name.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Name.ForeColor = System.Drawing.Color.Black
        Me.L_Name.Location = New System.Drawing.Point(404, 193)
        Me.L_Name.Name = "L_Name"
        Me.L_Name.Size = New System.Drawing.Size(127, 20)
        Me.L_Name.TabIndex = 18812
        Me.L_Name.Text = "SAMPLE DATA"
        '
        'B_Apply_Changes
        '
        Me.B_Apply_Changes.BackColor = System.Drawing.Color.Gray
        Me.B_Apply_Changes.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Apply_Changes.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Apply_Changes.FlatAppearance.BorderSize = 0
        Me.B_Apply_Changes.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Apply_Changes.Font = New System.Drawing.Font("Microsoft Sans Serif", 13.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Apply_Changes.ForeColor = System.Drawing.Color.White
        Me.B_Apply_Changes.Location = New System.Drawing.Point(1410, 232)
        Me.B_Apply_Changes.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.B_Apply_Changes.Name = "B_Apply_Changes"
        Me.B_Apply_Changes.Size = New System.Drawing.Size(247, 59)
        Me.B_Apply_Changes.TabIndex = 18817
        Me.B_Apply_Changes.Text = "APPLY CHANGES"
        Me.B_Apply_Changes.UseVisualStyleBackColor = False
        '
        'B_Cancel
        '
        Me.B_Cancel.BackColor = System.Drawing.Color.Gray
        Me.B_Cancel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Cancel.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Cancel.FlatAppearance.BorderSize = 0
        Me.B_Cancel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Cancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 13.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Cancel.ForeColor = System.Drawing.Color.White
        Me.B_Cancel.Location = New System.Drawing.Point(1410, 316)
        Me.B_Cancel.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.B_Cancel.Name = "B_Cancel"
        Me.B_Cancel.Size = New System.Drawing.Size(247, 59)
        Me.B_Cancel.TabIndex = 18821
        Me.B_Cancel.Text = "CANCEL"
        Me.B_Cancel.UseVisualStyleBackColor = False
        '
        'GroupBoxLabelsRadio
        '
        Me.GroupBoxLabelsRadio.Controls.Add(Me.B_L_RB_Fore_Color)
        Me.GroupBoxLabelsRadio.Controls.Add(Me.B_L_RB_Back_Color)
        Me.GroupBoxLabelsRadio.Controls.Add(Me.CB_L_RB_Italic)
        Me.GroupBoxLabelsRadio.Controls.Add(Me.NUP_L_RB_Font_Size)
        Me.GroupBoxLabelsRadio.Controls.Add(Me.CB_L_RB_Bold)
        Me.GroupBoxLabelsRadio.Controls.Add(Me.CB_L_RB_Font)
        Me.GroupBoxLabelsRadio.Location = New System.Drawing.Point(794, 203)
        Me.GroupBoxLabelsRadio.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBoxLabelsRadio.Name = "GroupBoxLabelsRadio"
        Me.GroupBoxLabelsRadio.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBoxLabelsRadio.Size = New System.Drawing.Size(201, 231)
        Me.GroupBoxLabelsRadio.TabIndex = 18819
        Me.GroupBoxLabelsRadio.TabStop = False
        Me.GroupBoxLabelsRadio.Text = "Customization Options For Labels and Radiobuttons"
        '
        'B_L_RB_Fore_Color
        '
        Me.B_L_RB_Fore_Color.BackColor = System.Drawing.Color.Gray
        Me.B_L_RB_Fore_Color.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_L_RB_Fore_Color.ForeColor = System.Drawing.Color.White
        Me.B_L_RB_Fore_Color.Location = New System.Drawing.Point(93, 107)
        Me.B_L_RB_Fore_Color.Margin = New System.Windows.Forms.Padding(4)
        Me.B_L_RB_Fore_Color.Name = "B_L_RB_Fore_Color"
        Me.B_L_RB_Fore_Color.Size = New System.Drawing.Size(100, 58)
        Me.B_L_RB_Fore_Color.TabIndex = 18815
        Me.B_L_RB_Fore_Color.Text = "Choose Font Color"
        Me.B_L_RB_Fore_Color.UseVisualStyleBackColor = True
        '
        'B_L_RB_Back_Color
        '
        Me.B_L_RB_Back_Color.BackColor = System.Drawing.Color.Gray
        Me.B_L_RB_Back_Color.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_L_RB_Back_Color.ForeColor = System.Drawing.Color.White
        Me.B_L_RB_Back_Color.Location = New System.Drawing.Point(13, 172)
        Me.B_L_RB_Back_Color.Margin = New System.Windows.Forms.Padding(4)
        Me.B_L_RB_Back_Color.Name = "B_L_RB_Back_Color"
        Me.B_L_RB_Back_Color.Size = New System.Drawing.Size(180, 59)
        Me.B_L_RB_Back_Color.TabIndex = 18815
        Me.B_L_RB_Back_Color.Text = "Choose Background Color"
        Me.B_L_RB_Back_Color.UseVisualStyleBackColor = True
        '
        'CB_L_RB_Italic
        '
        Me.CB_L_RB_Italic.AutoSize = True
        Me.CB_L_RB_Italic.BackColor = System.Drawing.Color.Gray
        Me.CB_L_RB_Italic.ForeColor = System.Drawing.Color.White
        Me.CB_L_RB_Italic.Location = New System.Drawing.Point(20, 142)
        Me.CB_L_RB_Italic.Margin = New System.Windows.Forms.Padding(4)
        Me.CB_L_RB_Italic.Name = "CB_L_RB_Italic"
        Me.CB_L_RB_Italic.Size = New System.Drawing.Size(58, 21)
        Me.CB_L_RB_Italic.TabIndex = 18816
        Me.CB_L_RB_Italic.Text = "Italic"
        Me.CB_L_RB_Italic.UseVisualStyleBackColor = True
        '
        'NUP_L_RB_Font_Size
        '
        Me.NUP_L_RB_Font_Size.Location = New System.Drawing.Point(21, 75)
        Me.NUP_L_RB_Font_Size.Margin = New System.Windows.Forms.Padding(4)
        Me.NUP_L_RB_Font_Size.Maximum = New Decimal(New Integer() {24, 0, 0, 0})
        Me.NUP_L_RB_Font_Size.Minimum = New Decimal(New Integer() {6, 0, 0, 0})
        Me.NUP_L_RB_Font_Size.Name = "NUP_L_RB_Font_Size"
        Me.NUP_L_RB_Font_Size.Size = New System.Drawing.Size(160, 22)
        Me.NUP_L_RB_Font_Size.TabIndex = 18815
        Me.NUP_L_RB_Font_Size.Value = New Decimal(New Integer() {8, 0, 0, 0})
        '
        'CB_L_RB_Bold
        '
        Me.CB_L_RB_Bold.AutoSize = True
        Me.CB_L_RB_Bold.BackColor = System.Drawing.Color.Gray
        Me.CB_L_RB_Bold.ForeColor = System.Drawing.Color.White
        Me.CB_L_RB_Bold.Location = New System.Drawing.Point(21, 113)
        Me.CB_L_RB_Bold.Margin = New System.Windows.Forms.Padding(4)
        Me.CB_L_RB_Bold.Name = "CB_L_RB_Bold"
        Me.CB_L_RB_Bold.Size = New System.Drawing.Size(58, 21)
        Me.CB_L_RB_Bold.TabIndex = 18815
        Me.CB_L_RB_Bold.Text = "Bold"
        Me.CB_L_RB_Bold.UseVisualStyleBackColor = True
        '
        'CB_L_RB_Font
        '
        Me.CB_L_RB_Font.BackColor = System.Drawing.Color.DimGray
        Me.CB_L_RB_Font.ForeColor = System.Drawing.Color.White
        Me.CB_L_RB_Font.FormattingEnabled = True
        Me.CB_L_RB_Font.Location = New System.Drawing.Point(20, 42)
        Me.CB_L_RB_Font.Margin = New System.Windows.Forms.Padding(4)
        Me.CB_L_RB_Font.Name = "CB_L_RB_Font"
        Me.CB_L_RB_Font.Size = New System.Drawing.Size(160, 24)
        Me.CB_L_RB_Font.TabIndex = 18815
        '
        'GroupBoxTextbox
        '
        Me.GroupBoxTextbox.Controls.Add(Me.B_T_Fore_Color)
        Me.GroupBoxTextbox.Controls.Add(Me.B_T_Back_Color)
        Me.GroupBoxTextbox.Controls.Add(Me.CB_T_Italic)
        Me.GroupBoxTextbox.Controls.Add(Me.NUP_T_Font_Size)
        Me.GroupBoxTextbox.Controls.Add(Me.CB_T_Bold)
        Me.GroupBoxTextbox.Controls.Add(Me.CB_T_Font)
        Me.GroupBoxTextbox.Location = New System.Drawing.Point(13, 539)
        Me.GroupBoxTextbox.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBoxTextbox.Name = "GroupBoxTextbox"
        Me.GroupBoxTextbox.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBoxTextbox.Size = New System.Drawing.Size(201, 231)
        Me.GroupBoxTextbox.TabIndex = 18819
        Me.GroupBoxTextbox.TabStop = False
        Me.GroupBoxTextbox.Text = "Customization Options For Textboxes"
        '
        'B_T_Fore_Color
        '
        Me.B_T_Fore_Color.BackColor = System.Drawing.Color.Gray
        Me.B_T_Fore_Color.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_T_Fore_Color.ForeColor = System.Drawing.Color.White
        Me.B_T_Fore_Color.Location = New System.Drawing.Point(93, 107)
        Me.B_T_Fore_Color.Margin = New System.Windows.Forms.Padding(4)
        Me.B_T_Fore_Color.Name = "B_T_Fore_Color"
        Me.B_T_Fore_Color.Size = New System.Drawing.Size(100, 58)
        Me.B_T_Fore_Color.TabIndex = 18815
        Me.B_T_Fore_Color.Text = "Choose Font Color"
        Me.B_T_Fore_Color.UseVisualStyleBackColor = True
        '
        'B_T_Back_Color
        '
        Me.B_T_Back_Color.BackColor = System.Drawing.Color.Gray
        Me.B_T_Back_Color.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_T_Back_Color.ForeColor = System.Drawing.Color.White
        Me.B_T_Back_Color.Location = New System.Drawing.Point(13, 172)
        Me.B_T_Back_Color.Margin = New System.Windows.Forms.Padding(4)
        Me.B_T_Back_Color.Name = "B_T_Back_Color"
        Me.B_T_Back_Color.Size = New System.Drawing.Size(180, 59)
        Me.B_T_Back_Color.TabIndex = 18815
        Me.B_T_Back_Color.Text = "Choose Background Color"
        Me.B_T_Back_Color.UseVisualStyleBackColor = True
        '
        'CB_T_Italic
        '
        Me.CB_T_Italic.AutoSize = True
        Me.CB_T_Italic.BackColor = System.Drawing.Color.Gray
        Me.CB_T_Italic.ForeColor = System.Drawing.Color.White
        Me.CB_T_Italic.Location = New System.Drawing.Point(20, 142)
        Me.CB_T_Italic.Margin = New System.Windows.Forms.Padding(4)
        Me.CB_T_Italic.Name = "CB_T_Italic"
        Me.CB_T_Italic.Size = New System.Drawing.Size(58, 21)
        Me.CB_T_Italic.TabIndex = 18816
        Me.CB_T_Italic.Text = "Italic"
        Me.CB_T_Italic.UseVisualStyleBackColor = True
        '
        'NUP_T_Font_Size
        '
        Me.NUP_T_Font_Size.Location = New System.Drawing.Point(21, 75)
        Me.NUP_T_Font_Size.Margin = New System.Windows.Forms.Padding(4)
        Me.NUP_T_Font_Size.Maximum = New Decimal(New Integer() {24, 0, 0, 0})
        Me.NUP_T_Font_Size.Minimum = New Decimal(New Integer() {6, 0, 0, 0})
        Me.NUP_T_Font_Size.Name = "NUP_T_Font_Size"
        Me.NUP_T_Font_Size.Size = New System.Drawing.Size(160, 22)
        Me.NUP_T_Font_Size.TabIndex = 18815
        Me.NUP_T_Font_Size.Value = New Decimal(New Integer() {8, 0, 0, 0})
        '
        'CB_T_Bold
        '
        Me.CB_T_Bold.AutoSize = True
        Me.CB_T_Bold.BackColor = System.Drawing.Color.Gray
        Me.CB_T_Bold.ForeColor = System.Drawing.Color.White
        Me.CB_T_Bold.Location = New System.Drawing.Point(21, 113)
        Me.CB_T_Bold.Margin = New System.Windows.Forms.Padding(4)
        Me.CB_T_Bold.Name = "CB_T_Bold"
        Me.CB_T_Bold.Size = New System.Drawing.Size(58, 21)
        Me.CB_T_Bold.TabIndex = 18815
        Me.CB_T_Bold.Text = "Bold"
        Me.CB_T_Bold.UseVisualStyleBackColor = True
        '
        'CB_T_Font
        '
        Me.CB_T_Font.BackColor = System.Drawing.Color.DimGray
        Me.CB_T_Font.ForeColor = System.Drawing.Color.White
        Me.CB_T_Font.FormattingEnabled = True
        Me.CB_T_Font.Location = New System.Drawing.Point(20, 42)
        Me.CB_T_Font.Margin = New System.Windows.Forms.Padding(4)
        Me.CB_T_Font.Name = "CB_T_Font"
        Me.CB_T_Font.Size = New System.Drawing.Size(160, 24)
        Me.CB_T_Font.TabIndex = 18815
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(31, 28)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(52, 17)
        Me.Label1.TabIndex = 18822
        Me.Label1.Text = "TEST1"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(103, 28)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(52, 17)
        Me.Label2.TabIndex = 18823
        Me.Label2.Text = "TEST2"
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Location = New System.Drawing.Point(16, 140)
        Me.RadioButton1.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(73, 21)
        Me.RadioButton1.TabIndex = 18824
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Text = "TEST1"
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.RadioButton2)
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Controls.Add(Me.Label2)
        Me.Panel2.Controls.Add(Me.RadioButton1)
        Me.Panel2.Location = New System.Drawing.Point(1108, 212)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(199, 218)
        Me.Panel2.TabIndex = 18821
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Location = New System.Drawing.Point(97, 140)
        Me.RadioButton2.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(73, 21)
        Me.RadioButton2.TabIndex = 18825
        Me.RadioButton2.TabStop = True
        Me.RadioButton2.Text = "TEST2"
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.TextBox4)
        Me.Panel3.Controls.Add(Me.TextBox1)
        Me.Panel3.Location = New System.Drawing.Point(264, 539)
        Me.Panel3.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(199, 218)
        Me.Panel3.TabIndex = 18821
        '
        'TextBox4
        '
        Me.TextBox4.Location = New System.Drawing.Point(35, 142)
        Me.TextBox4.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(132, 22)
        Me.TextBox4.TabIndex = 3
        Me.TextBox4.Text = "TEST2"
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(35, 42)
        Me.TextBox1.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(132, 22)
        Me.TextBox1.TabIndex = 0
        Me.TextBox1.Text = "TEST1"
        '
        'GroupBoxMenues
        '
        Me.GroupBoxMenues.Controls.Add(Me.B_M_Fore_Color)
        Me.GroupBoxMenues.Controls.Add(Me.B_M_Back_Color)
        Me.GroupBoxMenues.Controls.Add(Me.CB_M_Italic)
        Me.GroupBoxMenues.Controls.Add(Me.NUP_M_Font_Size)
        Me.GroupBoxMenues.Controls.Add(Me.CB_M_Bold)
        Me.GroupBoxMenues.Controls.Add(Me.CB_M_Font)
        Me.GroupBoxMenues.Location = New System.Drawing.Point(802, 469)
        Me.GroupBoxMenues.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBoxMenues.Name = "GroupBoxMenues"
        Me.GroupBoxMenues.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBoxMenues.Size = New System.Drawing.Size(201, 231)
        Me.GroupBoxMenues.TabIndex = 18820
        Me.GroupBoxMenues.TabStop = False
        Me.GroupBoxMenues.Text = "Customization Options For Menus"
        '
        'B_M_Fore_Color
        '
        Me.B_M_Fore_Color.BackColor = System.Drawing.Color.Gray
        Me.B_M_Fore_Color.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_M_Fore_Color.ForeColor = System.Drawing.Color.White
        Me.B_M_Fore_Color.Location = New System.Drawing.Point(93, 107)
        Me.B_M_Fore_Color.Margin = New System.Windows.Forms.Padding(4)
        Me.B_M_Fore_Color.Name = "B_M_Fore_Color"
        Me.B_M_Fore_Color.Size = New System.Drawing.Size(100, 58)
        Me.B_M_Fore_Color.TabIndex = 18815
        Me.B_M_Fore_Color.Text = "Choose Font Color"
        Me.B_M_Fore_Color.UseVisualStyleBackColor = True
        '
        'B_M_Back_Color
        '
        Me.B_M_Back_Color.BackColor = System.Drawing.Color.Gray
        Me.B_M_Back_Color.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_M_Back_Color.ForeColor = System.Drawing.Color.White
        Me.B_M_Back_Color.Location = New System.Drawing.Point(13, 172)
        Me.B_M_Back_Color.Margin = New System.Windows.Forms.Padding(4)
        Me.B_M_Back_Color.Name = "B_M_Back_Color"
        Me.B_M_Back_Color.Size = New System.Drawing.Size(180, 59)
        Me.B_M_Back_Color.TabIndex = 18815
        Me.B_M_Back_Color.Text = "Choose Background Color"
        Me.B_M_Back_Color.UseVisualStyleBackColor = True
        '
        'CB_M_Italic
        '
        Me.CB_M_Italic.AutoSize = True
        Me.CB_M_Italic.BackColor = System.Drawing.Color.Gray
        Me.CB_M_Italic.ForeColor = System.Drawing.Color.White
        Me.CB_M_Italic.Location = New System.Drawing.Point(20, 142)
        Me.CB_M_Italic.Margin = New System.Windows.Forms.Padding(4)
        Me.CB_M_Italic.Name = "CB_M_Italic"
        Me.CB_M_Italic.Size = New System.Drawing.Size(58, 21)
        Me.CB_M_Italic.TabIndex = 18816
        Me.CB_M_Italic.Text = "Italic"
        Me.CB_M_Italic.UseVisualStyleBackColor = True
        '
        'NUP_M_Font_Size
        '
        Me.NUP_M_Font_Size.Location = New System.Drawing.Point(21, 75)
        Me.NUP_M_Font_Size.Margin = New System.Windows.Forms.Padding(4)
        Me.NUP_M_Font_Size.Maximum = New Decimal(New Integer() {24, 0, 0, 0})
        Me.NUP_M_Font_Size.Minimum = New Decimal(New Integer() {6, 0, 0, 0})
        Me.NUP_M_Font_Size.Name = "NUP_M_Font_Size"
        Me.NUP_M_Font_Size.Size = New System.Drawing.Size(160, 22)
        Me.NUP_M_Font_Size.TabIndex = 18815
        Me.NUP_M_Font_Size.Value = New Decimal(New Integer() {8, 0, 0, 0})
        '
        'CB_M_Bold
        '
        Me.CB_M_Bold.AutoSize = True
        Me.CB_M_Bold.BackColor = System.Drawing.Color.Gray
        Me.CB_M_Bold.ForeColor = System.Drawing.Color.White
        Me.CB_M_Bold.Location = New System.Drawing.Point(21, 113)
        Me.CB_M_Bold.Margin = New System.Windows.Forms.Padding(4)
        Me.CB_M_Bold.Name = "CB_M_Bold"
        Me.CB_M_Bold.Size = New System.Drawing.Size(58, 21)
        Me.CB_M_Bold.TabIndex = 18815
        Me.CB_M_Bold.Text = "Bold"
        Me.CB_M_Bold.UseVisualStyleBackColor = True
        '
        'CB_M_Font
        '
        Me.CB_M_Font.BackColor = System.Drawing.Color.DimGray
        Me.CB_M_Font.ForeColor = System.Drawing.Color.White
        Me.CB_M_Font.FormattingEnabled = True
        Me.CB_M_Font.Location = New System.Drawing.Point(20, 42)
        Me.CB_M_Font.Margin = New System.Windows.Forms.Padding(4)
        Me.CB_M_Font.Name = "CB_M_Font"
        Me.CB_M_Font.Size = New System.Drawing.Size(160, 24)
        Me.CB_M_Font.TabIndex = 18815
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.MenuStrip1)
        Me.Panel4.Location = New System.Drawing.Point(1108, 447)
        Me.Panel4.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(413, 218)
        Me.Panel4.TabIndex = 18826
        '
        'MenuStrip1
        '
        Me.MenuStrip1.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TESTToolStripMenuItem1, Me.TESTToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(413, 28)
        Me.MenuStrip1.TabIndex = 0
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'TESTToolStripMenuItem1
        '
        Me.TESTToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TESTToolStripMenuItem2})
        Me.TESTToolStripMenuItem1.Name = "TESTToolStripMenuItem1"
        Me.TESTToolStripMenuItem1.Size = New System.Drawing.Size(55, 24)
        Me.TESTToolStripMenuItem1.Text = "TEST"
        '
        'TESTToolStripMenuItem2
        '
        Me.TESTToolStripMenuItem2.Name = "TESTToolStripMenuItem2"
        Me.TESTToolStripMenuItem2.Size = New System.Drawing.Size(124, 26)
        Me.TESTToolStripMenuItem2.Text = "TEST"
        '
        'TESTToolStripMenuItem
        '
        Me.TESTToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Test123ToolStripMenuItem, Me.Test124ToolStripMenuItem})
        Me.TESTToolStripMenuItem.Name = "TESTToolStripMenuItem"
        Me.TESTToolStripMenuItem.Size = New System.Drawing.Size(55, 24)
        Me.TESTToolStripMenuItem.Text = "TEST"
        '
        'Test123ToolStripMenuItem
        '
        Me.Test123ToolStripMenuItem.Name = "Test123ToolStripMenuItem"
        Me.Test123ToolStripMenuItem.Size = New System.Drawing.Size(146, 26)
        Me.Test123ToolStripMenuItem.Text = "Test 123"
        '
        'Test124ToolStripMenuItem
        '
        Me.Test124ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Test1235689ToolStripMenuItem})
        Me.Test124ToolStripMenuItem.Name = "Test124ToolStripMenuItem"
        Me.Test124ToolStripMenuItem.Size = New System.Drawing.Size(146, 26)
        Me.Test124ToolStripMenuItem.Text = "Test 124"
        '
        'Test1235689ToolStripMenuItem
        '
        Me.Test1235689ToolStripMenuItem.Name = "Test1235689ToolStripMenuItem"
        Me.Test1235689ToolStripMenuItem.Size = New System.Drawing.Size(174, 26)
        Me.Test1235689ToolStripMenuItem.Text = "Test1235689"
        '
        'B_FRM_Back_Color
        '
        Me.B_FRM_Back_Color.BackColor = System.Drawing.Color.Gray
        Me.B_FRM_Back_Color.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_FRM_Back_Color.ForeColor = System.Drawing.Color.White
        Me.B_FRM_Back_Color.Location = New System.Drawing.Point(26, 812)
        Me.B_FRM_Back_Color.Margin = New System.Windows.Forms.Padding(4)
        Me.B_FRM_Back_Color.Name = "B_FRM_Back_Color"
        Me.B_FRM_Back_Color.Size = New System.Drawing.Size(180, 79)
        Me.B_FRM_Back_Color.TabIndex = 18817
        Me.B_FRM_Back_Color.Text = "Choose Background For Main Screens"
        Me.B_FRM_Back_Color.UseVisualStyleBackColor = True
        '
        'CB_Template
        '
        Me.CB_Template.BackColor = System.Drawing.Color.White
        Me.CB_Template.ForeColor = System.Drawing.Color.Black
        Me.CB_Template.FormattingEnabled = True
        Me.CB_Template.Location = New System.Drawing.Point(25, 74)
        Me.CB_Template.Margin = New System.Windows.Forms.Padding(4)
        Me.CB_Template.Name = "CB_Template"
        Me.CB_Template.Size = New System.Drawing.Size(406, 24)
        Me.CB_Template.TabIndex = 18817
        '
        'L_Template
        '
        Me.L_Template.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Template.ForeColor = System.Drawing.Color.Black
        Me.L_Template.Location = New System.Drawing.Point(29, 26)
        Me.L_Template.Name = "L_Template"
        Me.L_Template.Size = New System.Drawing.Size(402, 40)
        Me.L_Template.TabIndex = 18827
        Me.L_Template.Text = "Select Template or Write A New Temaplte Name and Click on Create Template"
        Me.L_Template.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'B_Create_Template
        '
        Me.B_Create_Template.BackColor = System.Drawing.Color.Gray
        Me.B_Create_Template.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Create_Template.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Create_Template.FlatAppearance.BorderSize = 0
        Me.B_Create_Template.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Create_Template.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Create_Template.ForeColor = System.Drawing.Color.White
        Me.B_Create_Template.Location = New System.Drawing.Point(491, 58)
        Me.B_Create_Template.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.B_Create_Template.Name = "B_Create_Template"
        Me.B_Create_Template.Size = New System.Drawing.Size(181, 53)
        Me.B_Create_Template.TabIndex = 18817
        Me.B_Create_Template.Text = "Create New Template"
        Me.B_Create_Template.UseVisualStyleBackColor = False
        '
        'B_Delete_Template
        '
        Me.B_Delete_Template.BackColor = System.Drawing.Color.Gray
        Me.B_Delete_Template.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Delete_Template.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Delete_Template.FlatAppearance.BorderSize = 0
        Me.B_Delete_Template.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Delete_Template.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Delete_Template.ForeColor = System.Drawing.Color.White
        Me.B_Delete_Template.Location = New System.Drawing.Point(786, 58)
        Me.B_Delete_Template.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.B_Delete_Template.Name = "B_Delete_Template"
        Me.B_Delete_Template.Size = New System.Drawing.Size(173, 53)
        Me.B_Delete_Template.TabIndex = 18829
        Me.B_Delete_Template.Text = "Delete Template"
        Me.B_Delete_Template.UseVisualStyleBackColor = False
        '
        'CB_Apply
        '
        Me.CB_Apply.AutoSize = True
        Me.CB_Apply.Location = New System.Drawing.Point(1410, 195)
        Me.CB_Apply.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.CB_Apply.Name = "CB_Apply"
        Me.CB_Apply.Size = New System.Drawing.Size(146, 21)
        Me.CB_Apply.TabIndex = 18817
        Me.CB_Apply.Text = "Apply To All Users"
        Me.CB_Apply.UseVisualStyleBackColor = True
        '
        'B_Bts_CB_Mouse_Over_Back_Color
        '
        Me.B_Bts_CB_Mouse_Over_Back_Color.BackColor = System.Drawing.Color.Gray
        Me.B_Bts_CB_Mouse_Over_Back_Color.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Bts_CB_Mouse_Over_Back_Color.ForeColor = System.Drawing.Color.White
        Me.B_Bts_CB_Mouse_Over_Back_Color.Location = New System.Drawing.Point(13, 239)
        Me.B_Bts_CB_Mouse_Over_Back_Color.Margin = New System.Windows.Forms.Padding(4)
        Me.B_Bts_CB_Mouse_Over_Back_Color.Name = "B_Bts_CB_Mouse_Over_Back_Color"
        Me.B_Bts_CB_Mouse_Over_Back_Color.Size = New System.Drawing.Size(180, 59)
        Me.B_Bts_CB_Mouse_Over_Back_Color.TabIndex = 18817
        Me.B_Bts_CB_Mouse_Over_Back_Color.Text = "Choose Mouse Over Back Color"
        Me.B_Bts_CB_Mouse_Over_Back_Color.UseVisualStyleBackColor = True
        '
        'Frm_Admin_Layout_Customization
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(1736, 971)
        Me.Controls.Add(Me.CB_Apply)
        Me.Controls.Add(Me.B_Delete_Template)
        Me.Controls.Add(Me.B_Create_Template)
        Me.Controls.Add(Me.L_Template)
        Me.Controls.Add(Me.CB_Template)
        Me.Controls.Add(Me.B_FRM_Back_Color)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.GroupBoxMenues)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.GroupBoxTextbox)
        Me.Controls.Add(Me.GroupBoxLabelsRadio)
        Me.Controls.Add(Me.B_Cancel)
        Me.Controls.Add(Me.B_Apply_Changes)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.GroupBoxButtonsCheckBoxes)
        Me.Controls.Add(Me.L_Name)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Name = "Frm_Admin_Layout_Customization"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Admin Layout Customization"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.GroupBoxButtonsCheckBoxes.ResumeLayout(False)
        Me.GroupBoxButtonsCheckBoxes.PerformLayout()
        CType(Me.NUP_Bts_CB_Font_Size, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.GroupBoxLabelsRadio.ResumeLayout(False)
        Me.GroupBoxLabelsRadio.PerformLayout()
        CType(Me.NUP_L_RB_Font_Size, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxTextbox.ResumeLayout(False)
        Me.GroupBoxTextbox.PerformLayout()
        CType(Me.NUP_T_Font_Size, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.GroupBoxMenues.ResumeLayout(False)
        Me.GroupBoxMenues.PerformLayout()
        CType(Me.NUP_M_Font_Size, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBoxButtonsCheckBoxes As GroupBox
    Friend WithEvents B_Bts_CB_Fore_Color As Button
    Friend WithEvents B_Bts_CB_Back_Color As Button
    Friend WithEvents CB_Bts_CB_Italic As CheckBox
    Friend WithEvents NUP_Bts_CB_Font_Size As NumericUpDown
    Friend WithEvents CB_Bts_CB_Bold As CheckBox
    Friend WithEvents CB_Bts_CB_Font As ComboBox
    Friend WithEvents Panel1 As Panel
    Friend WithEvents CheckBox2 As CheckBox
    Friend WithEvents Button1 As Button
    Friend WithEvents Button2 As Button
    Friend WithEvents CheckBox1 As CheckBox
    Friend WithEvents L_Name As Label
    Friend WithEvents B_Apply_Changes As Button
    Friend WithEvents B_Cancel As Button
    Friend WithEvents GroupBoxLabelsRadio As GroupBox
    Friend WithEvents B_L_RB_Fore_Color As Button
    Friend WithEvents B_L_RB_Back_Color As Button
    Friend WithEvents CB_L_RB_Italic As CheckBox
    Friend WithEvents NUP_L_RB_Font_Size As NumericUpDown
    Friend WithEvents CB_L_RB_Bold As CheckBox
    Friend WithEvents CB_L_RB_Font As ComboBox
    Friend WithEvents GroupBoxTextbox As GroupBox
    Friend WithEvents B_T_Fore_Color As Button
    Friend WithEvents B_T_Back_Color As Button
    Friend WithEvents CB_T_Italic As CheckBox
    Friend WithEvents NUP_T_Font_Size As NumericUpDown
    Friend WithEvents CB_T_Bold As CheckBox
    Friend WithEvents CB_T_Font As ComboBox
    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents RadioButton1 As RadioButton
    Friend WithEvents Panel2 As Panel
    Friend WithEvents Panel3 As Panel
    Friend WithEvents TextBox4 As TextBox
    Friend WithEvents TextBox1 As TextBox
    Friend WithEvents RadioButton2 As RadioButton
    Friend WithEvents GroupBoxMenues As GroupBox
    Friend WithEvents B_M_Fore_Color As Button
    Friend WithEvents B_M_Back_Color As Button
    Friend WithEvents CB_M_Italic As CheckBox
    Friend WithEvents NUP_M_Font_Size As NumericUpDown
    Friend WithEvents CB_M_Bold As CheckBox
    Friend WithEvents CB_M_Font As ComboBox
    Friend WithEvents Panel4 As Panel
    Friend WithEvents MenuStrip1 As MenuStrip
    Friend WithEvents TESTToolStripMenuItem1 As ToolStripMenuItem
    Friend WithEvents TESTToolStripMenuItem2 As ToolStripMenuItem
    Friend WithEvents TESTToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents Test123ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents Test124ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents Test1235689ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents B_FRM_Back_Color As Button
    Friend WithEvents CB_Template As ComboBox
    Friend WithEvents L_Template As Label
    Friend WithEvents B_Create_Template As Button
    Friend WithEvents B_Delete_Template As Button
    Friend WithEvents CB_Apply As CheckBox
    Friend WithEvents B_Bts_CB_Mouse_Over_Back_Color As Button
End Class
