<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class Frm_Reports_Torrinia_Summary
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Reports_Torrinia_Summary))
        Me.Label42 = New System.Windows.Forms.Label()
        Me.T_Gold_Stock = New System.Windows.Forms.TextBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.DTP_From = New System.Windows.Forms.DateTimePicker()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.DTP_TO = New System.Windows.Forms.DateTimePicker()
        Me.DG_Loss_Details = New System.Windows.Forms.DataGridView()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.T_PO_Pending_Weight = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.T_PO_Finished_Weight = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.T_Total_Net_Weight = New System.Windows.Forms.TextBox()
        Me.B_Load_Report = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.T_Total_Loss_Amount = New System.Windows.Forms.TextBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.DTP_From_Loss = New System.Windows.Forms.DateTimePicker()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.DTP_To_Loss = New System.Windows.Forms.DateTimePicker()
        Me.GroupBox1.SuspendLayout()
        CType(Me.DG_Loss_Details, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Font = New System.Drawing.Font("Gotham Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.ForeColor = System.Drawing.Color.Black
        Me.Label42.Location = New System.Drawing.Point(33, 234)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(191, 18)
        Me.Label42.TabIndex = 2047
        Me.Label42.Text = "Current 18K Stock Value"
        '
        'T_Gold_Stock
        '
        Me.T_Gold_Stock.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Gold_Stock.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Gold_Stock.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Gold_Stock.ForeColor = System.Drawing.Color.Black
        Me.T_Gold_Stock.Location = New System.Drawing.Point(257, 230)
        Me.T_Gold_Stock.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Gold_Stock.Name = "T_Gold_Stock"
        Me.T_Gold_Stock.Size = New System.Drawing.Size(427, 26)
        Me.T_Gold_Stock.TabIndex = 2046
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.DTP_From)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.DTP_TO)
        Me.GroupBox1.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.Black
        Me.GroupBox1.Location = New System.Drawing.Point(12, 13)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupBox1.Size = New System.Drawing.Size(381, 107)
        Me.GroupBox1.TabIndex = 18777
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "FINISHED JOBS FILTER"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(166, 33)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(61, 20)
        Me.Label4.TabIndex = 251
        Me.Label4.Text = "FROM"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DTP_From
        '
        Me.DTP_From.CalendarForeColor = System.Drawing.Color.Navy
        Me.DTP_From.CalendarTitleForeColor = System.Drawing.Color.Navy
        Me.DTP_From.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTP_From.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTP_From.Location = New System.Drawing.Point(239, 30)
        Me.DTP_From.Margin = New System.Windows.Forms.Padding(6, 5, 6, 5)
        Me.DTP_From.Name = "DTP_From"
        Me.DTP_From.Size = New System.Drawing.Size(132, 26)
        Me.DTP_From.TabIndex = 250
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(166, 72)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(33, 20)
        Me.Label5.TabIndex = 253
        Me.Label5.Text = "TO"
        '
        'DTP_TO
        '
        Me.DTP_TO.CalendarForeColor = System.Drawing.Color.Navy
        Me.DTP_TO.CalendarTitleForeColor = System.Drawing.Color.Navy
        Me.DTP_TO.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTP_TO.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTP_TO.Location = New System.Drawing.Point(239, 66)
        Me.DTP_TO.Margin = New System.Windows.Forms.Padding(6, 5, 6, 5)
        Me.DTP_TO.Name = "DTP_TO"
        Me.DTP_TO.Size = New System.Drawing.Size(132, 26)
        Me.DTP_TO.TabIndex = 252
        '
        'DG_Loss_Details
        '
        Me.DG_Loss_Details.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.ColumnHeader
        Me.DG_Loss_Details.BackgroundColor = System.Drawing.Color.White
        Me.DG_Loss_Details.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DG_Loss_Details.DefaultCellStyle = DataGridViewCellStyle1
        Me.DG_Loss_Details.Location = New System.Drawing.Point(719, 230)
        Me.DG_Loss_Details.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.DG_Loss_Details.Name = "DG_Loss_Details"
        Me.DG_Loss_Details.RowHeadersVisible = False
        Me.DG_Loss_Details.RowHeadersWidth = 57
        Me.DG_Loss_Details.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DG_Loss_Details.Size = New System.Drawing.Size(427, 404)
        Me.DG_Loss_Details.TabIndex = 18779
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Gotham Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(716, 198)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(158, 18)
        Me.Label1.TabIndex = 18780
        Me.Label1.Text = "Loss Type Amounts"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Gotham Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(33, 279)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(158, 18)
        Me.Label2.TabIndex = 18782
        Me.Label2.Text = "PO Pending Weight"
        '
        'T_PO_Pending_Weight
        '
        Me.T_PO_Pending_Weight.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_PO_Pending_Weight.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_PO_Pending_Weight.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_PO_Pending_Weight.ForeColor = System.Drawing.Color.Black
        Me.T_PO_Pending_Weight.Location = New System.Drawing.Point(257, 275)
        Me.T_PO_Pending_Weight.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_PO_Pending_Weight.Name = "T_PO_Pending_Weight"
        Me.T_PO_Pending_Weight.Size = New System.Drawing.Size(427, 26)
        Me.T_PO_Pending_Weight.TabIndex = 18781
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Gotham Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(33, 330)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(161, 18)
        Me.Label3.TabIndex = 18784
        Me.Label3.Text = "PO Finished Weight"
        '
        'T_PO_Finished_Weight
        '
        Me.T_PO_Finished_Weight.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_PO_Finished_Weight.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_PO_Finished_Weight.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_PO_Finished_Weight.ForeColor = System.Drawing.Color.Black
        Me.T_PO_Finished_Weight.Location = New System.Drawing.Point(257, 326)
        Me.T_PO_Finished_Weight.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_PO_Finished_Weight.Name = "T_PO_Finished_Weight"
        Me.T_PO_Finished_Weight.Size = New System.Drawing.Size(427, 26)
        Me.T_PO_Finished_Weight.TabIndex = 18783
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Gotham Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(33, 612)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(138, 18)
        Me.Label6.TabIndex = 18786
        Me.Label6.Text = "Total Net Weight"
        '
        'T_Total_Net_Weight
        '
        Me.T_Total_Net_Weight.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Total_Net_Weight.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Total_Net_Weight.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Total_Net_Weight.ForeColor = System.Drawing.Color.Black
        Me.T_Total_Net_Weight.Location = New System.Drawing.Point(257, 608)
        Me.T_Total_Net_Weight.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Total_Net_Weight.Name = "T_Total_Net_Weight"
        Me.T_Total_Net_Weight.Size = New System.Drawing.Size(427, 26)
        Me.T_Total_Net_Weight.TabIndex = 18785
        '
        'B_Load_Report
        '
        Me.B_Load_Report.BackColor = System.Drawing.Color.Gray
        Me.B_Load_Report.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Load_Report.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Load_Report.FlatAppearance.BorderSize = 0
        Me.B_Load_Report.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Load_Report.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Load_Report.ForeColor = System.Drawing.Color.White
        Me.B_Load_Report.Location = New System.Drawing.Point(822, 54)
        Me.B_Load_Report.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.B_Load_Report.Name = "B_Load_Report"
        Me.B_Load_Report.Size = New System.Drawing.Size(249, 51)
        Me.B_Load_Report.TabIndex = 18787
        Me.B_Load_Report.Text = "LOAD REPORT"
        Me.B_Load_Report.UseVisualStyleBackColor = False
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
        Me.Button1.Location = New System.Drawing.Point(719, 688)
        Me.Button1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(249, 51)
        Me.Button1.TabIndex = 18788
        Me.Button1.Text = "PRINT REPORT"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.Gray
        Me.Button2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button2.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.Button2.FlatAppearance.BorderSize = 0
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.ForeColor = System.Drawing.Color.White
        Me.Button2.Location = New System.Drawing.Point(1011, 688)
        Me.Button2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(249, 51)
        Me.Button2.TabIndex = 18789
        Me.Button2.Text = "CLOSE"
        Me.Button2.UseVisualStyleBackColor = False
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Gotham Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(33, 385)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(151, 18)
        Me.Label7.TabIndex = 18791
        Me.Label7.Text = "Total Loss Amount"
        '
        'T_Total_Loss_Amount
        '
        Me.T_Total_Loss_Amount.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Total_Loss_Amount.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Total_Loss_Amount.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Total_Loss_Amount.ForeColor = System.Drawing.Color.Black
        Me.T_Total_Loss_Amount.Location = New System.Drawing.Point(257, 381)
        Me.T_Total_Loss_Amount.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Total_Loss_Amount.Name = "T_Total_Loss_Amount"
        Me.T_Total_Loss_Amount.Size = New System.Drawing.Size(427, 26)
        Me.T_Total_Loss_Amount.TabIndex = 18790
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Controls.Add(Me.DTP_From_Loss)
        Me.GroupBox2.Controls.Add(Me.Label9)
        Me.GroupBox2.Controls.Add(Me.DTP_To_Loss)
        Me.GroupBox2.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.ForeColor = System.Drawing.Color.Black
        Me.GroupBox2.Location = New System.Drawing.Point(423, 13)
        Me.GroupBox2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupBox2.Size = New System.Drawing.Size(381, 107)
        Me.GroupBox2.TabIndex = 18778
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "LOSS FILTER"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(166, 33)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(61, 20)
        Me.Label8.TabIndex = 251
        Me.Label8.Text = "FROM"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DTP_From_Loss
        '
        Me.DTP_From_Loss.CalendarForeColor = System.Drawing.Color.Navy
        Me.DTP_From_Loss.CalendarTitleForeColor = System.Drawing.Color.Navy
        Me.DTP_From_Loss.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTP_From_Loss.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTP_From_Loss.Location = New System.Drawing.Point(239, 30)
        Me.DTP_From_Loss.Margin = New System.Windows.Forms.Padding(6, 5, 6, 5)
        Me.DTP_From_Loss.Name = "DTP_From_Loss"
        Me.DTP_From_Loss.Size = New System.Drawing.Size(132, 26)
        Me.DTP_From_Loss.TabIndex = 250
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(166, 72)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(33, 20)
        Me.Label9.TabIndex = 253
        Me.Label9.Text = "TO"
        '
        'DTP_To_Loss
        '
        Me.DTP_To_Loss.CalendarForeColor = System.Drawing.Color.Navy
        Me.DTP_To_Loss.CalendarTitleForeColor = System.Drawing.Color.Navy
        Me.DTP_To_Loss.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTP_To_Loss.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTP_To_Loss.Location = New System.Drawing.Point(239, 66)
        Me.DTP_To_Loss.Margin = New System.Windows.Forms.Padding(6, 5, 6, 5)
        Me.DTP_To_Loss.Name = "DTP_To_Loss"
        Me.DTP_To_Loss.Size = New System.Drawing.Size(132, 26)
        Me.DTP_To_Loss.TabIndex = 252
        '
        'Frm_Reports_Torrinia_Summary
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1405, 826)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.T_Total_Loss_Amount)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.B_Load_Report)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.T_Total_Net_Weight)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.T_PO_Finished_Weight)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.T_PO_Pending_Weight)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.DG_Loss_Details)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Label42)
        Me.Controls.Add(Me.T_Gold_Stock)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Frm_Reports_Torrinia_Summary"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Torrinia Summary"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.DG_Loss_Details, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label42 As Label
    Friend WithEvents T_Gold_Stock As TextBox
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents Label4 As Label
    Friend WithEvents DTP_From As DateTimePicker
    Friend WithEvents Label5 As Label
    Friend WithEvents DTP_TO As DateTimePicker
    Friend WithEvents DG_Loss_Details As DataGridView
    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents T_PO_Pending_Weight As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents T_PO_Finished_Weight As TextBox
    Friend WithEvents Label6 As Label
    Friend WithEvents T_Total_Net_Weight As TextBox
    Friend WithEvents B_Load_Report As Button
    Friend WithEvents Button1 As Button
    Friend WithEvents Button2 As Button
    Friend WithEvents Label7 As Label
    Friend WithEvents T_Total_Loss_Amount As TextBox
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents Label8 As Label
    Friend WithEvents DTP_From_Loss As DateTimePicker
    Friend WithEvents Label9 As Label
    Friend WithEvents DTP_To_Loss As DateTimePicker
End Class
