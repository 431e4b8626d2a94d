<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Operations_Polish_Order_Extended_Screen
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Operations_Polish_Order_Extended_Screen))
        Me.Label = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.DG_All_Dates = New System.Windows.Forms.DataGridView()
        Me.DG_1_Hour = New System.Windows.Forms.DataGridView()
        Me.DG_Today = New System.Windows.Forms.DataGridView()
        Me.DG_2_Hours = New System.Windows.Forms.DataGridView()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        CType(Me.DG_All_Dates, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DG_1_Hour, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DG_Today, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DG_2_Hours, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label
        '
        Me.Label.AutoSize = True
        Me.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label.ForeColor = System.Drawing.Color.White
        Me.Label.Location = New System.Drawing.Point(23, 134)
        Me.Label.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label.Name = "Label"
        Me.Label.Size = New System.Drawing.Size(105, 32)
        Me.Label.TabIndex = 1955
        Me.Label.Text = "1 Hour"
        Me.Label.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(23, 669)
        Me.Label1.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(120, 32)
        Me.Label1.TabIndex = 1959
        Me.Label1.Text = "2 Hours"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(807, 134)
        Me.Label2.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(99, 32)
        Me.Label2.TabIndex = 1960
        Me.Label2.Text = "Today"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(1607, 134)
        Me.Label3.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(138, 32)
        Me.Label3.TabIndex = 1961
        Me.Label3.Text = "All Dates"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 300000
        '
        'DG_All_Dates
        '
        Me.DG_All_Dates.AllowUserToAddRows = False
        Me.DG_All_Dates.AllowUserToDeleteRows = False
        Me.DG_All_Dates.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.DG_All_Dates.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(120, Byte), Integer), CType(CType(155, Byte), Integer), CType(CType(174, Byte), Integer))
        Me.DG_All_Dates.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DG_All_Dates.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(120, Byte), Integer), CType(CType(155, Byte), Integer), CType(CType(174, Byte), Integer))
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 13.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DG_All_Dates.DefaultCellStyle = DataGridViewCellStyle1
        Me.DG_All_Dates.GridColor = System.Drawing.Color.White
        Me.DG_All_Dates.Location = New System.Drawing.Point(1572, 179)
        Me.DG_All_Dates.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.DG_All_Dates.Name = "DG_All_Dates"
        Me.DG_All_Dates.ReadOnly = True
        Me.DG_All_Dates.RowHeadersVisible = False
        Me.DG_All_Dates.RowHeadersWidth = 51
        Me.DG_All_Dates.RowTemplate.Height = 35
        Me.DG_All_Dates.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DG_All_Dates.Size = New System.Drawing.Size(805, 969)
        Me.DG_All_Dates.TabIndex = 1994
        '
        'DG_1_Hour
        '
        Me.DG_1_Hour.AllowUserToAddRows = False
        Me.DG_1_Hour.AllowUserToDeleteRows = False
        Me.DG_1_Hour.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.DG_1_Hour.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(120, Byte), Integer), CType(CType(155, Byte), Integer), CType(CType(174, Byte), Integer))
        Me.DG_1_Hour.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DG_1_Hour.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.FromArgb(CType(CType(120, Byte), Integer), CType(CType(155, Byte), Integer), CType(CType(174, Byte), Integer))
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 13.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DG_1_Hour.DefaultCellStyle = DataGridViewCellStyle2
        Me.DG_1_Hour.GridColor = System.Drawing.Color.White
        Me.DG_1_Hour.Location = New System.Drawing.Point(14, 179)
        Me.DG_1_Hour.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.DG_1_Hour.Name = "DG_1_Hour"
        Me.DG_1_Hour.ReadOnly = True
        Me.DG_1_Hour.RowHeadersVisible = False
        Me.DG_1_Hour.RowHeadersWidth = 51
        Me.DG_1_Hour.RowTemplate.Height = 35
        Me.DG_1_Hour.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DG_1_Hour.Size = New System.Drawing.Size(748, 486)
        Me.DG_1_Hour.TabIndex = 1995
        '
        'DG_Today
        '
        Me.DG_Today.AllowUserToAddRows = False
        Me.DG_Today.AllowUserToDeleteRows = False
        Me.DG_Today.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.DG_Today.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(120, Byte), Integer), CType(CType(155, Byte), Integer), CType(CType(174, Byte), Integer))
        Me.DG_Today.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DG_Today.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.FromArgb(CType(CType(120, Byte), Integer), CType(CType(155, Byte), Integer), CType(CType(174, Byte), Integer))
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 13.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DG_Today.DefaultCellStyle = DataGridViewCellStyle3
        Me.DG_Today.GridColor = System.Drawing.Color.White
        Me.DG_Today.Location = New System.Drawing.Point(772, 179)
        Me.DG_Today.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.DG_Today.Name = "DG_Today"
        Me.DG_Today.ReadOnly = True
        Me.DG_Today.RowHeadersVisible = False
        Me.DG_Today.RowHeadersWidth = 51
        Me.DG_Today.RowTemplate.Height = 35
        Me.DG_Today.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DG_Today.Size = New System.Drawing.Size(772, 969)
        Me.DG_Today.TabIndex = 1996
        '
        'DG_2_Hours
        '
        Me.DG_2_Hours.AllowUserToAddRows = False
        Me.DG_2_Hours.AllowUserToDeleteRows = False
        Me.DG_2_Hours.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.DG_2_Hours.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(120, Byte), Integer), CType(CType(155, Byte), Integer), CType(CType(174, Byte), Integer))
        Me.DG_2_Hours.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DG_2_Hours.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.FromArgb(CType(CType(120, Byte), Integer), CType(CType(155, Byte), Integer), CType(CType(174, Byte), Integer))
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 13.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DG_2_Hours.DefaultCellStyle = DataGridViewCellStyle4
        Me.DG_2_Hours.GridColor = System.Drawing.Color.White
        Me.DG_2_Hours.Location = New System.Drawing.Point(29, 716)
        Me.DG_2_Hours.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.DG_2_Hours.Name = "DG_2_Hours"
        Me.DG_2_Hours.ReadOnly = True
        Me.DG_2_Hours.RowHeadersVisible = False
        Me.DG_2_Hours.RowHeadersWidth = 51
        Me.DG_2_Hours.RowTemplate.Height = 35
        Me.DG_2_Hours.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DG_2_Hours.Size = New System.Drawing.Size(748, 432)
        Me.DG_2_Hours.TabIndex = 1997
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(979, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(326, 119)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 1998
        Me.PictureBox1.TabStop = False
        '
        'Frm_Operations_Polish_Order_Extended_Screen
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(120, Byte), Integer), CType(CType(155, Byte), Integer), CType(CType(174, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(2423, 1103)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.DG_2_Hours)
        Me.Controls.Add(Me.DG_Today)
        Me.Controls.Add(Me.DG_1_Hour)
        Me.Controls.Add(Me.DG_All_Dates)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "Frm_Operations_Polish_Order_Extended_Screen"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Operations Polish Order Extended Screen"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.DG_All_Dates, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DG_1_Hour, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DG_Today, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DG_2_Hours, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents DG_All_Dates As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents DG_1_Hour As System.Windows.Forms.DataGridView
    Friend WithEvents DG_2_Hours As System.Windows.Forms.DataGridView
    Friend WithEvents DG_Today As System.Windows.Forms.DataGridView
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
End Class
