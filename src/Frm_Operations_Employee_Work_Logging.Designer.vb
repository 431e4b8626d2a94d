<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Operations_Employee_Work_Logging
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Operations_Employee_Work_Logging))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.PB_Image = New System.Windows.Forms.PictureBox()
        Me.BP_Capture_Image = New System.Windows.Forms.Button()
        Me.CB_Employee = New System.Windows.Forms.ComboBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.T_Weight = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.B_Add = New System.Windows.Forms.Button()
        Me.T_Remarks = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.DG = New System.Windows.Forms.DataGridView()
        Me.DataGridViewButtonColumn1 = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.B_Close = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.CB_Employee_Filter = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.B_Search = New System.Windows.Forms.Button()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.DTP_From = New System.Windows.Forms.DateTimePicker()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.DTP_TO = New System.Windows.Forms.DateTimePicker()
        Me.PB_Temp = New System.Windows.Forms.PictureBox()
        Me.Timer_Scale = New System.Windows.Forms.Timer(Me.components)
        Me.B_Delete = New System.Windows.Forms.Button()
        CType(Me.PB_Image, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DG, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.PB_Temp, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PB_Image
        '
        Me.PB_Image.Location = New System.Drawing.Point(629, 22)
        Me.PB_Image.Name = "PB_Image"
        Me.PB_Image.Size = New System.Drawing.Size(212, 130)
        Me.PB_Image.TabIndex = 77849
        Me.PB_Image.TabStop = False
        '
        'BP_Capture_Image
        '
        Me.BP_Capture_Image.BackgroundImage = CType(resources.GetObject("BP_Capture_Image.BackgroundImage"), System.Drawing.Image)
        Me.BP_Capture_Image.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BP_Capture_Image.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.BP_Capture_Image.FlatAppearance.BorderSize = 0
        Me.BP_Capture_Image.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BP_Capture_Image.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BP_Capture_Image.ForeColor = System.Drawing.Color.Black
        Me.BP_Capture_Image.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BP_Capture_Image.Location = New System.Drawing.Point(866, 64)
        Me.BP_Capture_Image.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BP_Capture_Image.Name = "BP_Capture_Image"
        Me.BP_Capture_Image.Size = New System.Drawing.Size(61, 59)
        Me.BP_Capture_Image.TabIndex = 77848
        Me.BP_Capture_Image.UseVisualStyleBackColor = True
        '
        'CB_Employee
        '
        Me.CB_Employee.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Employee.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB_Employee.ForeColor = System.Drawing.Color.Black
        Me.CB_Employee.FormattingEnabled = True
        Me.CB_Employee.Location = New System.Drawing.Point(15, 45)
        Me.CB_Employee.Margin = New System.Windows.Forms.Padding(6, 5, 6, 5)
        Me.CB_Employee.Name = "CB_Employee"
        Me.CB_Employee.Size = New System.Drawing.Size(227, 27)
        Me.CB_Employee.TabIndex = 77847
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Gotham Bold", 10.0!)
        Me.Label16.ForeColor = System.Drawing.Color.Black
        Me.Label16.Location = New System.Drawing.Point(11, 23)
        Me.Label16.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(91, 20)
        Me.Label16.TabIndex = 77846
        Me.Label16.Text = "Employee"
        '
        'T_Weight
        '
        Me.T_Weight.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Weight.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Weight.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Me.T_Weight.ForeColor = System.Drawing.Color.Black
        Me.T_Weight.Location = New System.Drawing.Point(15, 116)
        Me.T_Weight.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Weight.Name = "T_Weight"
        Me.T_Weight.Size = New System.Drawing.Size(227, 26)
        Me.T_Weight.TabIndex = 77845
        Me.T_Weight.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Gotham Bold", 10.0!)
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(15, 96)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(71, 20)
        Me.Label7.TabIndex = 77844
        Me.Label7.Text = "Weight"
        '
        'B_Add
        '
        Me.B_Add.BackColor = System.Drawing.Color.Gray
        Me.B_Add.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Add.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.B_Add.FlatAppearance.BorderSize = 0
        Me.B_Add.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Add.Font = New System.Drawing.Font("Gotham Bold", 9.0!)
        Me.B_Add.ForeColor = System.Drawing.Color.White
        Me.B_Add.Location = New System.Drawing.Point(964, 73)
        Me.B_Add.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.B_Add.Name = "B_Add"
        Me.B_Add.Size = New System.Drawing.Size(130, 42)
        Me.B_Add.TabIndex = 77843
        Me.B_Add.Text = "Add"
        Me.B_Add.UseVisualStyleBackColor = False
        '
        'T_Remarks
        '
        Me.T_Remarks.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Remarks.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Remarks.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Me.T_Remarks.ForeColor = System.Drawing.Color.Black
        Me.T_Remarks.Location = New System.Drawing.Point(263, 45)
        Me.T_Remarks.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Remarks.Multiline = True
        Me.T_Remarks.Name = "T_Remarks"
        Me.T_Remarks.Size = New System.Drawing.Size(325, 97)
        Me.T_Remarks.TabIndex = 77851
        Me.T_Remarks.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Gotham Bold", 10.0!)
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(263, 22)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(83, 20)
        Me.Label1.TabIndex = 77850
        Me.Label1.Text = "Remarks"
        '
        'DG
        '
        Me.DG.BackgroundColor = System.Drawing.Color.White
        Me.DG.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewButtonColumn1})
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DG.DefaultCellStyle = DataGridViewCellStyle1
        Me.DG.Location = New System.Drawing.Point(19, 276)
        Me.DG.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.DG.Name = "DG"
        Me.DG.RowHeadersVisible = False
        Me.DG.RowHeadersWidth = 51
        Me.DG.RowTemplate.Height = 80
        Me.DG.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DG.Size = New System.Drawing.Size(1212, 479)
        Me.DG.TabIndex = 77852
        '
        'DataGridViewButtonColumn1
        '
        Me.DataGridViewButtonColumn1.HeaderText = "Delete"
        Me.DataGridViewButtonColumn1.MinimumWidth = 6
        Me.DataGridViewButtonColumn1.Name = "DataGridViewButtonColumn1"
        Me.DataGridViewButtonColumn1.Text = "Delete"
        Me.DataGridViewButtonColumn1.UseColumnTextForButtonValue = True
        Me.DataGridViewButtonColumn1.Width = 55
        '
        'B_Close
        '
        Me.B_Close.BackColor = System.Drawing.Color.Gray
        Me.B_Close.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Close.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.B_Close.FlatAppearance.BorderSize = 0
        Me.B_Close.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Close.Font = New System.Drawing.Font("Gotham Bold", 9.0!)
        Me.B_Close.ForeColor = System.Drawing.Color.White
        Me.B_Close.Location = New System.Drawing.Point(1120, 73)
        Me.B_Close.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.B_Close.Name = "B_Close"
        Me.B_Close.Size = New System.Drawing.Size(130, 42)
        Me.B_Close.TabIndex = 77853
        Me.B_Close.Text = "Close"
        Me.B_Close.UseVisualStyleBackColor = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.CB_Employee_Filter)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.B_Search)
        Me.GroupBox1.Controls.Add(Me.Label36)
        Me.GroupBox1.Controls.Add(Me.DTP_From)
        Me.GroupBox1.Controls.Add(Me.Label40)
        Me.GroupBox1.Controls.Add(Me.DTP_TO)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.Black
        Me.GroupBox1.Location = New System.Drawing.Point(19, 161)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(6, 4, 6, 4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(6, 4, 6, 4)
        Me.GroupBox1.Size = New System.Drawing.Size(1212, 107)
        Me.GroupBox1.TabIndex = 77854
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Filter Items"
        '
        'CB_Employee_Filter
        '
        Me.CB_Employee_Filter.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Employee_Filter.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB_Employee_Filter.ForeColor = System.Drawing.Color.Black
        Me.CB_Employee_Filter.FormattingEnabled = True
        Me.CB_Employee_Filter.Location = New System.Drawing.Point(246, 47)
        Me.CB_Employee_Filter.Margin = New System.Windows.Forms.Padding(6, 5, 6, 5)
        Me.CB_Employee_Filter.Name = "CB_Employee_Filter"
        Me.CB_Employee_Filter.Size = New System.Drawing.Size(321, 27)
        Me.CB_Employee_Filter.TabIndex = 77856
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Gotham Bold", 10.0!)
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(244, 22)
        Me.Label2.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(141, 20)
        Me.Label2.TabIndex = 77855
        Me.Label2.Text = "Employee Filter"
        '
        'B_Search
        '
        Me.B_Search.BackColor = System.Drawing.Color.Gray
        Me.B_Search.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Search.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.B_Search.FlatAppearance.BorderSize = 0
        Me.B_Search.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Search.Font = New System.Drawing.Font("Gotham Bold", 9.0!)
        Me.B_Search.ForeColor = System.Drawing.Color.White
        Me.B_Search.Location = New System.Drawing.Point(945, 29)
        Me.B_Search.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.B_Search.Name = "B_Search"
        Me.B_Search.Size = New System.Drawing.Size(130, 42)
        Me.B_Search.TabIndex = 77855
        Me.B_Search.Text = "Search"
        Me.B_Search.UseVisualStyleBackColor = False
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.ForeColor = System.Drawing.Color.Black
        Me.Label36.Location = New System.Drawing.Point(16, 30)
        Me.Label36.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(58, 20)
        Me.Label36.TabIndex = 251
        Me.Label36.Text = "FROM"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DTP_From
        '
        Me.DTP_From.CalendarForeColor = System.Drawing.Color.Navy
        Me.DTP_From.CalendarTitleForeColor = System.Drawing.Color.Navy
        Me.DTP_From.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTP_From.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTP_From.Location = New System.Drawing.Point(92, 27)
        Me.DTP_From.Margin = New System.Windows.Forms.Padding(6, 5, 6, 5)
        Me.DTP_From.Name = "DTP_From"
        Me.DTP_From.Size = New System.Drawing.Size(142, 26)
        Me.DTP_From.TabIndex = 250
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.ForeColor = System.Drawing.Color.Black
        Me.Label40.Location = New System.Drawing.Point(16, 69)
        Me.Label40.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(32, 20)
        Me.Label40.TabIndex = 253
        Me.Label40.Text = "TO"
        '
        'DTP_TO
        '
        Me.DTP_TO.CalendarForeColor = System.Drawing.Color.Navy
        Me.DTP_TO.CalendarTitleForeColor = System.Drawing.Color.Navy
        Me.DTP_TO.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTP_TO.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTP_TO.Location = New System.Drawing.Point(92, 63)
        Me.DTP_TO.Margin = New System.Windows.Forms.Padding(6, 5, 6, 5)
        Me.DTP_TO.Name = "DTP_TO"
        Me.DTP_TO.Size = New System.Drawing.Size(142, 26)
        Me.DTP_TO.TabIndex = 252
        '
        'PB_Temp
        '
        Me.PB_Temp.Location = New System.Drawing.Point(1120, 22)
        Me.PB_Temp.Name = "PB_Temp"
        Me.PB_Temp.Size = New System.Drawing.Size(37, 38)
        Me.PB_Temp.TabIndex = 77855
        Me.PB_Temp.TabStop = False
        Me.PB_Temp.Visible = False
        '
        'Timer_Scale
        '
        '
        'B_Delete
        '
        Me.B_Delete.BackColor = System.Drawing.Color.Gray
        Me.B_Delete.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Delete.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.B_Delete.FlatAppearance.BorderSize = 0
        Me.B_Delete.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Delete.Font = New System.Drawing.Font("Gotham Bold", 9.0!)
        Me.B_Delete.ForeColor = System.Drawing.Color.White
        Me.B_Delete.Location = New System.Drawing.Point(1250, 276)
        Me.B_Delete.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.B_Delete.Name = "B_Delete"
        Me.B_Delete.Size = New System.Drawing.Size(130, 42)
        Me.B_Delete.TabIndex = 77857
        Me.B_Delete.Text = "Delete"
        Me.B_Delete.UseVisualStyleBackColor = False
        Me.B_Delete.Visible = False
        '
        'Frm_Operations_Employee_Work_Logging
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1424, 768)
        Me.Controls.Add(Me.B_Delete)
        Me.Controls.Add(Me.PB_Temp)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.B_Close)
        Me.Controls.Add(Me.DG)
        Me.Controls.Add(Me.T_Remarks)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.PB_Image)
        Me.Controls.Add(Me.BP_Capture_Image)
        Me.Controls.Add(Me.CB_Employee)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.T_Weight)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.B_Add)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Frm_Operations_Employee_Work_Logging"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Employee Work Logging"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.PB_Image, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DG, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.PB_Temp, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents PB_Image As PictureBox
    Friend WithEvents BP_Capture_Image As Button
    Friend WithEvents CB_Employee As ComboBox
    Friend WithEvents Label16 As Label
    Friend WithEvents T_Weight As TextBox
    Friend WithEvents Label7 As Label
    Friend WithEvents B_Add As Button
    Friend WithEvents T_Remarks As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents DG As DataGridView
    Friend WithEvents B_Close As System.Windows.Forms.Button
    Friend WithEvents DataGridViewButtonColumn1 As DataGridViewButtonColumn
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents CB_Employee_Filter As ComboBox
    Friend WithEvents Label2 As Label
    Friend WithEvents B_Search As Button
    Friend WithEvents Label36 As Label
    Friend WithEvents DTP_From As DateTimePicker
    Friend WithEvents Label40 As Label
    Friend WithEvents DTP_TO As DateTimePicker
    Friend WithEvents PB_Temp As PictureBox
    Friend WithEvents Timer_Scale As Timer
    Friend WithEvents B_Delete As Button
End Class
