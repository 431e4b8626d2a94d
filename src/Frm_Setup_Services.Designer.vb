<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class Frm_Setup_Services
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.DG_Menu = New System.Windows.Forms.DataGridView()
        Me.DG_FAST_HEADER = New System.Windows.Forms.DataGridView()
        Me.BP_Scroll_Down = New System.Windows.Forms.Button()
        Me.BP_Scroll_Up = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        CType(Me.DG_Menu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DG_FAST_HEADER, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(14, 132)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(318, 20)
        Me.Label1.TabIndex = 562
        Me.Label1.Text = "STEP1: SELECT YOUR TARGET CELL"
        '
        'DG_Menu
        '
        Me.DG_Menu.AllowUserToAddRows = False
        Me.DG_Menu.BackgroundColor = System.Drawing.Color.White
        Me.DG_Menu.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DG_Menu.ColumnHeadersHeight = 29
        Me.DG_Menu.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.DG_Menu.ColumnHeadersVisible = False
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DG_Menu.DefaultCellStyle = DataGridViewCellStyle1
        Me.DG_Menu.Location = New System.Drawing.Point(11, 158)
        Me.DG_Menu.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.DG_Menu.Name = "DG_Menu"
        Me.DG_Menu.RowHeadersVisible = False
        Me.DG_Menu.RowHeadersWidth = 51
        Me.DG_Menu.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.DG_Menu.ScrollBars = System.Windows.Forms.ScrollBars.Horizontal
        Me.DG_Menu.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.DG_Menu.Size = New System.Drawing.Size(1409, 705)
        Me.DG_Menu.TabIndex = 564
        '
        'DG_FAST_HEADER
        '
        Me.DG_FAST_HEADER.BackgroundColor = System.Drawing.Color.White
        Me.DG_FAST_HEADER.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DG_FAST_HEADER.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG_FAST_HEADER.ColumnHeadersVisible = False
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.Color.Yellow
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DG_FAST_HEADER.DefaultCellStyle = DataGridViewCellStyle4
        Me.DG_FAST_HEADER.Location = New System.Drawing.Point(11, 7)
        Me.DG_FAST_HEADER.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.DG_FAST_HEADER.Name = "DG_FAST_HEADER"
        Me.DG_FAST_HEADER.RowHeadersVisible = False
        Me.DG_FAST_HEADER.RowHeadersWidth = 51
        Me.DG_FAST_HEADER.ScrollBars = System.Windows.Forms.ScrollBars.Horizontal
        Me.DG_FAST_HEADER.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.DG_FAST_HEADER.Size = New System.Drawing.Size(1427, 122)
        Me.DG_FAST_HEADER.TabIndex = 563
        '
        'BP_Scroll_Down
        '
        Me.BP_Scroll_Down.BackColor = System.Drawing.Color.Transparent
        Me.BP_Scroll_Down.BackgroundImage = My.Resources.Resources.Down_238
        Me.BP_Scroll_Down.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BP_Scroll_Down.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(34, Byte), Integer))
        Me.BP_Scroll_Down.FlatAppearance.BorderSize = 0
        Me.BP_Scroll_Down.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BP_Scroll_Down.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BP_Scroll_Down.ForeColor = System.Drawing.Color.White
        Me.BP_Scroll_Down.Location = New System.Drawing.Point(1678, 264)
        Me.BP_Scroll_Down.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BP_Scroll_Down.Name = "BP_Scroll_Down"
        Me.BP_Scroll_Down.Size = New System.Drawing.Size(80, 71)
        Me.BP_Scroll_Down.TabIndex = 1986
        Me.BP_Scroll_Down.UseVisualStyleBackColor = False
        '
        'BP_Scroll_Up
        '
        Me.BP_Scroll_Up.BackColor = System.Drawing.Color.Transparent
        Me.BP_Scroll_Up.BackgroundImage = My.Resources.Resources.Up_239
        Me.BP_Scroll_Up.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BP_Scroll_Up.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(34, Byte), Integer))
        Me.BP_Scroll_Up.FlatAppearance.BorderSize = 0
        Me.BP_Scroll_Up.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BP_Scroll_Up.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BP_Scroll_Up.ForeColor = System.Drawing.Color.White
        Me.BP_Scroll_Up.Location = New System.Drawing.Point(1678, 168)
        Me.BP_Scroll_Up.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BP_Scroll_Up.Name = "BP_Scroll_Up"
        Me.BP_Scroll_Up.Size = New System.Drawing.Size(80, 71)
        Me.BP_Scroll_Up.TabIndex = 1985
        Me.BP_Scroll_Up.UseVisualStyleBackColor = False
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.Gray
        Me.Button1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(34, Byte), Integer))
        Me.Button1.FlatAppearance.BorderSize = 0
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.White
        Me.Button1.Location = New System.Drawing.Point(1430, 39)
        Me.Button1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(210, 78)
        Me.Button1.TabIndex = 565
        Me.Button1.Text = "CLOSE"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Frm_Setup_Services
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1826, 922)
        Me.Controls.Add(Me.BP_Scroll_Down)
        Me.Controls.Add(Me.BP_Scroll_Up)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.DG_Menu)
        Me.Controls.Add(Me.DG_FAST_HEADER)
        Me.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Name = "Frm_Setup_Services"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Setup Services"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.DG_Menu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DG_FAST_HEADER, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label1 As Label
    Friend WithEvents DG_Menu As DataGridView
    Friend WithEvents DG_FAST_HEADER As DataGridView
    Friend WithEvents Button1 As Button
    Friend WithEvents BP_Scroll_Down As Button
    Friend WithEvents BP_Scroll_Up As Button
End Class
