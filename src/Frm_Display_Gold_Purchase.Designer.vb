<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Display_Gold_Purchase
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Display_Gold_Purchase))
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.T_Ticker = New System.Windows.Forms.TextBox()
        Me.P_Balance = New System.Windows.Forms.Panel()
        Me.PB_Gold = New System.Windows.Forms.PictureBox()
        Me.T_Weight = New System.Windows.Forms.TextBox()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.DG_Temp = New System.Windows.Forms.DataGridView()
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.P_Items = New System.Windows.Forms.Panel()
        Me.L_Buying = New System.Windows.Forms.Label()
        Me.DG_Details = New System.Windows.Forms.DataGridView()
        Me.L_SyriLix = New System.Windows.Forms.PictureBox()
        Me.PICTURE = New System.Windows.Forms.PictureBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.P_Balance.SuspendLayout()
        CType(Me.PB_Gold, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DG_Temp, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.P_Items.SuspendLayout()
        CType(Me.DG_Details, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.L_SyriLix, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PICTURE, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'T_Ticker
        '
        Me.T_Ticker.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.T_Ticker.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.T_Ticker.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Ticker.ForeColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.T_Ticker.Location = New System.Drawing.Point(2, 24)
        Me.T_Ticker.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Ticker.Name = "T_Ticker"
        Me.T_Ticker.Size = New System.Drawing.Size(3008, 51)
        Me.T_Ticker.TabIndex = 520
        Me.T_Ticker.Text = "                                Northwind Systems - Jewlery ERP Solution     www.northwind" &
    ".example                         *                                           *"
        '
        'P_Balance
        '
        Me.P_Balance.BackgroundImage = CType(resources.GetObject("P_Balance.BackgroundImage"), System.Drawing.Image)
        Me.P_Balance.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.P_Balance.Controls.Add(Me.PB_Gold)
        Me.P_Balance.Controls.Add(Me.T_Weight)
        Me.P_Balance.Location = New System.Drawing.Point(33, 288)
        Me.P_Balance.Margin = New System.Windows.Forms.Padding(4)
        Me.P_Balance.Name = "P_Balance"
        Me.P_Balance.Size = New System.Drawing.Size(621, 473)
        Me.P_Balance.TabIndex = 523
        '
        'PB_Gold
        '
        Me.PB_Gold.BackColor = System.Drawing.Color.Transparent
        Me.PB_Gold.BackgroundImage = CType(resources.GetObject("PB_Gold.BackgroundImage"), System.Drawing.Image)
        Me.PB_Gold.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PB_Gold.Location = New System.Drawing.Point(183, 0)
        Me.PB_Gold.Margin = New System.Windows.Forms.Padding(4)
        Me.PB_Gold.Name = "PB_Gold"
        Me.PB_Gold.Size = New System.Drawing.Size(233, 188)
        Me.PB_Gold.TabIndex = 1889
        Me.PB_Gold.TabStop = False
        Me.PB_Gold.Visible = False
        '
        'T_Weight
        '
        Me.T_Weight.Font = New System.Drawing.Font("Microsoft Sans Serif", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Weight.ForeColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.T_Weight.Location = New System.Drawing.Point(123, 278)
        Me.T_Weight.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Weight.Multiline = True
        Me.T_Weight.Name = "T_Weight"
        Me.T_Weight.Size = New System.Drawing.Size(369, 45)
        Me.T_Weight.TabIndex = 0
        Me.T_Weight.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 200
        '
        'DG_Temp
        '
        Me.DG_Temp.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG_Temp.Location = New System.Drawing.Point(563, 287)
        Me.DG_Temp.Margin = New System.Windows.Forms.Padding(4)
        Me.DG_Temp.Name = "DG_Temp"
        Me.DG_Temp.RowHeadersWidth = 57
        Me.DG_Temp.Size = New System.Drawing.Size(36, 52)
        Me.DG_Temp.TabIndex = 1888
        Me.DG_Temp.Visible = False
        '
        'Timer2
        '
        Me.Timer2.Enabled = True
        Me.Timer2.Interval = 2000
        '
        'P_Items
        '
        Me.P_Items.BackColor = System.Drawing.Color.White
        Me.P_Items.Controls.Add(Me.L_Buying)
        Me.P_Items.Controls.Add(Me.DG_Details)
        Me.P_Items.Location = New System.Drawing.Point(712, 265)
        Me.P_Items.Margin = New System.Windows.Forms.Padding(4)
        Me.P_Items.Name = "P_Items"
        Me.P_Items.Size = New System.Drawing.Size(1165, 572)
        Me.P_Items.TabIndex = 1889
        Me.P_Items.Visible = False
        '
        'L_Buying
        '
        Me.L_Buying.AutoSize = True
        Me.L_Buying.Font = New System.Drawing.Font("Microsoft Sans Serif", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Buying.ForeColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.L_Buying.Location = New System.Drawing.Point(125, 22)
        Me.L_Buying.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.L_Buying.Name = "L_Buying"
        Me.L_Buying.Size = New System.Drawing.Size(610, 76)
        Me.L_Buying.TabIndex = 1943
        Me.L_Buying.Text = "Total Buying Price "
        '
        'DG_Details
        '
        Me.DG_Details.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.ColumnHeader
        Me.DG_Details.BackgroundColor = System.Drawing.Color.White
        Me.DG_Details.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DG_Details.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.DG_Details.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 27.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.Color.White
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DG_Details.DefaultCellStyle = DataGridViewCellStyle4
        Me.DG_Details.Location = New System.Drawing.Point(322, 112)
        Me.DG_Details.Margin = New System.Windows.Forms.Padding(4)
        Me.DG_Details.Name = "DG_Details"
        Me.DG_Details.RowHeadersVisible = False
        Me.DG_Details.RowHeadersWidth = 57
        Me.DG_Details.RowTemplate.Height = 55
        Me.DG_Details.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DG_Details.Size = New System.Drawing.Size(919, 438)
        Me.DG_Details.TabIndex = 1942
        '
        'L_SyriLix
        '
        Me.L_SyriLix.BackColor = System.Drawing.SystemColors.Control
        Me.L_SyriLix.BackgroundImage = CType(resources.GetObject("L_SyriLix.BackgroundImage"), System.Drawing.Image)
        Me.L_SyriLix.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.L_SyriLix.Location = New System.Drawing.Point(1473, 119)
        Me.L_SyriLix.Margin = New System.Windows.Forms.Padding(4)
        Me.L_SyriLix.Name = "L_SyriLix"
        Me.L_SyriLix.Size = New System.Drawing.Size(296, 73)
        Me.L_SyriLix.TabIndex = 2045
        Me.L_SyriLix.TabStop = False
        '
        'PICTURE
        '
        Me.PICTURE.BackColor = System.Drawing.SystemColors.Control
        Me.PICTURE.BackgroundImage = CType(resources.GetObject("PICTURE.BackgroundImage"), System.Drawing.Image)
        Me.PICTURE.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PICTURE.Location = New System.Drawing.Point(1633, 196)
        Me.PICTURE.Margin = New System.Windows.Forms.Padding(4)
        Me.PICTURE.Name = "PICTURE"
        Me.PICTURE.Size = New System.Drawing.Size(136, 41)
        Me.PICTURE.TabIndex = 2043
        Me.PICTURE.TabStop = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.White
        Me.Label1.Font = New System.Drawing.Font("Freestyle Script", 24.0!, System.Drawing.FontStyle.Bold)
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(1469, 196)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(171, 53)
        Me.Label1.TabIndex = 2044
        Me.Label1.Text = "Created By"
        '
        'Frm_Display_Gold_Purchase
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ClientSize = New System.Drawing.Size(1821, 960)
        Me.Controls.Add(Me.L_SyriLix)
        Me.Controls.Add(Me.PICTURE)
        Me.Controls.Add(Me.P_Items)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.DG_Temp)
        Me.Controls.Add(Me.T_Ticker)
        Me.Controls.Add(Me.P_Balance)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "Frm_Display_Gold_Purchase"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.P_Balance.ResumeLayout(False)
        Me.P_Balance.PerformLayout()
        CType(Me.PB_Gold, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DG_Temp, System.ComponentModel.ISupportInitialize).EndInit()
        Me.P_Items.ResumeLayout(False)
        Me.P_Items.PerformLayout()
        CType(Me.DG_Details, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.L_SyriLix, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PICTURE, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents T_Ticker As TextBox
    Friend WithEvents P_Balance As Panel
    Friend WithEvents T_Weight As TextBox
    Friend WithEvents Timer1 As Timer
    Friend WithEvents DG_Temp As DataGridView
    Friend WithEvents PB_Gold As PictureBox
    Friend WithEvents Timer2 As Timer
    Friend WithEvents P_Items As Panel
    Friend WithEvents DG_Details As DataGridView
    Friend WithEvents L_Buying As Label
    Friend WithEvents L_SyriLix As PictureBox
    Friend WithEvents PICTURE As PictureBox
    Friend WithEvents Label1 As Label
End Class
