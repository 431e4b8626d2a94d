<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Repairs_Services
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Repairs_Services))
        Me.T_Header_Row = New System.Windows.Forms.TextBox()
        Me.DG_TEMP = New System.Windows.Forms.DataGridView()
        Me.T_Column = New System.Windows.Forms.TextBox()
        Me.T_ROW = New System.Windows.Forms.TextBox()
        Me.T_Header = New System.Windows.Forms.TextBox()
        Me.T_D_ID = New System.Windows.Forms.TextBox()
        Me.DG = New System.Windows.Forms.DataGridView()
        Me.DG_Menu = New System.Windows.Forms.DataGridView()
        Me.Button4 = New System.Windows.Forms.Button()
        CType(Me.DG_TEMP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DG, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DG_Menu, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'T_Header_Row
        '
        Me.T_Header_Row.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Header_Row.Location = New System.Drawing.Point(458, 419)
        Me.T_Header_Row.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Header_Row.Name = "T_Header_Row"
        Me.T_Header_Row.Size = New System.Drawing.Size(37, 34)
        Me.T_Header_Row.TabIndex = 579
        Me.T_Header_Row.Visible = False
        '
        'DG_TEMP
        '
        Me.DG_TEMP.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG_TEMP.Location = New System.Drawing.Point(834, 419)
        Me.DG_TEMP.Margin = New System.Windows.Forms.Padding(4)
        Me.DG_TEMP.Name = "DG_TEMP"
        Me.DG_TEMP.RowHeadersWidth = 51
        Me.DG_TEMP.Size = New System.Drawing.Size(52, 44)
        Me.DG_TEMP.TabIndex = 578
        Me.DG_TEMP.Visible = False
        '
        'T_Column
        '
        Me.T_Column.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Column.Location = New System.Drawing.Point(604, 443)
        Me.T_Column.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Column.Name = "T_Column"
        Me.T_Column.Size = New System.Drawing.Size(37, 34)
        Me.T_Column.TabIndex = 577
        Me.T_Column.Visible = False
        '
        'T_ROW
        '
        Me.T_ROW.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_ROW.Location = New System.Drawing.Point(651, 431)
        Me.T_ROW.Margin = New System.Windows.Forms.Padding(4)
        Me.T_ROW.Name = "T_ROW"
        Me.T_ROW.Size = New System.Drawing.Size(37, 34)
        Me.T_ROW.TabIndex = 576
        Me.T_ROW.Visible = False
        '
        'T_Header
        '
        Me.T_Header.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Header.Location = New System.Drawing.Point(682, 432)
        Me.T_Header.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Header.Name = "T_Header"
        Me.T_Header.Size = New System.Drawing.Size(37, 34)
        Me.T_Header.TabIndex = 575
        Me.T_Header.Visible = False
        '
        'T_D_ID
        '
        Me.T_D_ID.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_D_ID.Location = New System.Drawing.Point(622, 432)
        Me.T_D_ID.Margin = New System.Windows.Forms.Padding(4)
        Me.T_D_ID.Name = "T_D_ID"
        Me.T_D_ID.Size = New System.Drawing.Size(37, 34)
        Me.T_D_ID.TabIndex = 574
        Me.T_D_ID.Visible = False
        '
        'DG
        '
        Me.DG.BackgroundColor = System.Drawing.Color.White
        Me.DG.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.DG.ColumnHeadersHeight = 29
        Me.DG.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.DG.ColumnHeadersVisible = False
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DG.DefaultCellStyle = DataGridViewCellStyle1
        Me.DG.Location = New System.Drawing.Point(6, 162)
        Me.DG.Margin = New System.Windows.Forms.Padding(4)
        Me.DG.Name = "DG"
        Me.DG.RowHeadersVisible = False
        Me.DG.RowHeadersWidth = 51
        Me.DG.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.DG.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.DG.Size = New System.Drawing.Size(1333, 372)
        Me.DG.TabIndex = 573
        '
        'DG_Menu
        '
        Me.DG_Menu.BackgroundColor = System.Drawing.Color.White
        Me.DG_Menu.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DG_Menu.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG_Menu.ColumnHeadersVisible = False
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.Yellow
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DG_Menu.DefaultCellStyle = DataGridViewCellStyle2
        Me.DG_Menu.Location = New System.Drawing.Point(102, 27)
        Me.DG_Menu.Margin = New System.Windows.Forms.Padding(4)
        Me.DG_Menu.Name = "DG_Menu"
        Me.DG_Menu.RowHeadersVisible = False
        Me.DG_Menu.RowHeadersWidth = 51
        Me.DG_Menu.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.DG_Menu.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.DG_Menu.Size = New System.Drawing.Size(1148, 142)
        Me.DG_Menu.TabIndex = 572
        '
        'Button4
        '
        Me.Button4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button4.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.Button4.FlatAppearance.BorderSize = 0
        Me.Button4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button4.ForeColor = System.Drawing.Color.White
        Me.Button4.Location = New System.Drawing.Point(1159, 567)
        Me.Button4.BackColor = System.Drawing.Color.Gray
        Me.Button4.Margin = New System.Windows.Forms.Padding(4)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(148, 62)
        Me.Button4.TabIndex = 580
        Me.Button4.Text = "Close"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Frm_Repairs_Services
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1344, 657)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.T_Header_Row)
        Me.Controls.Add(Me.DG_TEMP)
        Me.Controls.Add(Me.T_Column)
        Me.Controls.Add(Me.T_ROW)
        Me.Controls.Add(Me.T_Header)
        Me.Controls.Add(Me.T_D_ID)
        Me.Controls.Add(Me.DG)
        Me.Controls.Add(Me.DG_Menu)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Frm_Repairs_Services"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Repairs Services"
        CType(Me.DG_TEMP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DG, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DG_Menu, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Button4 As Button
    Friend WithEvents T_Header_Row As TextBox
    Friend WithEvents DG_TEMP As DataGridView
    Friend WithEvents T_Column As TextBox
    Friend WithEvents T_ROW As TextBox
    Friend WithEvents T_Header As TextBox
    Friend WithEvents T_D_ID As TextBox
    Friend WithEvents DG As DataGridView
    Friend WithEvents DG_Menu As DataGridView
End Class
