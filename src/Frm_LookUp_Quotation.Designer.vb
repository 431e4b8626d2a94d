<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_LookUp_Quotation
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_LookUp_Quotation))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Button1 = New System.Windows.Forms.Button()
        DG = New System.Windows.Forms.DataGridView()
        Column1 = New System.Windows.Forms.DataGridViewButtonColumn()
        T_Client_Filter = New System.Windows.Forms.TextBox()
        Label4 = New System.Windows.Forms.Label()
        T_Barcode = New System.Windows.Forms.TextBox()
        Label3 = New System.Windows.Forms.Label()
        B_Close1 = New System.Windows.Forms.Button()
        T_Invoice_Number = New System.Windows.Forms.TextBox()
        Label2 = New System.Windows.Forms.Label()
        Label1 = New System.Windows.Forms.Label()
        Label15 = New System.Windows.Forms.Label()
        DTP_To = New System.Windows.Forms.DateTimePicker()
        DTP_From = New System.Windows.Forms.DateTimePicker()
        CType(DG, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        ' 
        ' Button1
        ' 
        Button1.BackColor = System.Drawing.Color.Gray
        Button1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Button1.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CByte(191), CByte(30), CByte(45))
        Button1.FlatAppearance.BorderSize = 0
        Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Button1.Font = New System.Drawing.Font("Gotham Bold", 10.2F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CByte(0))
        Button1.ForeColor = System.Drawing.Color.White
        Button1.Location = New System.Drawing.Point(954, 13)
        Button1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Button1.Name = "Button1"
        Button1.Size = New System.Drawing.Size(171, 73)
        Button1.TabIndex = 2020
        Button1.Text = "SEARCH"
        Button1.UseVisualStyleBackColor = False
        ' 
        ' DG
        ' 
        DG.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.ColumnHeader
        DG.BackgroundColor = System.Drawing.Color.White
        DG.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DG.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Column1})
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CByte(0))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        DG.DefaultCellStyle = DataGridViewCellStyle1
        DG.Location = New System.Drawing.Point(3, 163)
        DG.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        DG.Name = "DG"
        DG.RowHeadersVisible = False
        DG.RowHeadersWidth = 57
        DG.RowTemplate.Height = 45
        DG.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        DG.Size = New System.Drawing.Size(918, 385)
        DG.TabIndex = 2014
        ' 
        ' Column1
        ' 
        Column1.HeaderText = "SELL"
        Column1.MinimumWidth = 7
        Column1.Name = "Column1"
        Column1.Width = 48
        ' 
        ' T_Client_Filter
        ' 
        T_Client_Filter.BackColor = System.Drawing.Color.WhiteSmoke
        T_Client_Filter.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        T_Client_Filter.Font = New System.Drawing.Font("Microsoft Sans Serif", 12F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CByte(0))
        T_Client_Filter.ForeColor = System.Drawing.Color.Black
        T_Client_Filter.Location = New System.Drawing.Point(623, 107)
        T_Client_Filter.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        T_Client_Filter.Name = "T_Client_Filter"
        T_Client_Filter.Size = New System.Drawing.Size(298, 30)
        T_Client_Filter.TabIndex = 2024
        ' 
        ' Label4
        ' 
        Label4.AutoSize = True
        Label4.Font = New System.Drawing.Font("Gotham Bold", 12F)
        Label4.ForeColor = System.Drawing.Color.Black
        Label4.Location = New System.Drawing.Point(456, 110)
        Label4.Name = "Label4"
        Label4.Size = New System.Drawing.Size(128, 24)
        Label4.TabIndex = 2025
        Label4.Text = "Client Filter"
        Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        ' 
        ' T_Barcode
        ' 
        T_Barcode.BackColor = System.Drawing.Color.WhiteSmoke
        T_Barcode.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        T_Barcode.Font = New System.Drawing.Font("Microsoft Sans Serif", 12F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CByte(0))
        T_Barcode.ForeColor = System.Drawing.Color.Black
        T_Barcode.Location = New System.Drawing.Point(623, 59)
        T_Barcode.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        T_Barcode.Name = "T_Barcode"
        T_Barcode.Size = New System.Drawing.Size(298, 30)
        T_Barcode.TabIndex = 2022
        ' 
        ' Label3
        ' 
        Label3.AutoSize = True
        Label3.Font = New System.Drawing.Font("Gotham Bold", 12F)
        Label3.ForeColor = System.Drawing.Color.Black
        Label3.Location = New System.Drawing.Point(456, 63)
        Label3.Name = "Label3"
        Label3.Size = New System.Drawing.Size(94, 24)
        Label3.TabIndex = 2023
        Label3.Text = "Barcode"
        Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        ' 
        ' B_Close1
        ' 
        B_Close1.BackColor = System.Drawing.Color.Gray
        B_Close1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        B_Close1.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CByte(191), CByte(30), CByte(45))
        B_Close1.FlatAppearance.BorderSize = 0
        B_Close1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        B_Close1.Font = New System.Drawing.Font("Gotham Bold", 10.2F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CByte(0))
        B_Close1.ForeColor = System.Drawing.Color.White
        B_Close1.Location = New System.Drawing.Point(954, 535)
        B_Close1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        B_Close1.Name = "B_Close1"
        B_Close1.Size = New System.Drawing.Size(171, 73)
        B_Close1.TabIndex = 2021
        B_Close1.Text = "CLOSE"
        B_Close1.UseVisualStyleBackColor = False
        ' 
        ' T_Invoice_Number
        ' 
        T_Invoice_Number.BackColor = System.Drawing.Color.WhiteSmoke
        T_Invoice_Number.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        T_Invoice_Number.Font = New System.Drawing.Font("Microsoft Sans Serif", 12F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CByte(0))
        T_Invoice_Number.ForeColor = System.Drawing.Color.Black
        T_Invoice_Number.Location = New System.Drawing.Point(623, 9)
        T_Invoice_Number.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        T_Invoice_Number.Name = "T_Invoice_Number"
        T_Invoice_Number.Size = New System.Drawing.Size(298, 30)
        T_Invoice_Number.TabIndex = 2013
        ' 
        ' Label2
        ' 
        Label2.AutoSize = True
        Label2.Font = New System.Drawing.Font("Gotham Bold", 12F)
        Label2.ForeColor = System.Drawing.Color.Black
        Label2.Location = New System.Drawing.Point(456, 12)
        Label2.Name = "Label2"
        Label2.Size = New System.Drawing.Size(125, 24)
        Label2.TabIndex = 2019
        Label2.Text = "Quotation#"
        Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        ' 
        ' Label1
        ' 
        Label1.AutoSize = True
        Label1.Font = New System.Drawing.Font("Gotham Bold", 12F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CByte(0))
        Label1.ForeColor = System.Drawing.Color.Black
        Label1.Location = New System.Drawing.Point(17, 65)
        Label1.Name = "Label1"
        Label1.Size = New System.Drawing.Size(100, 24)
        Label1.TabIndex = 2029
        Label1.Text = "TO DATE"
        Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        ' 
        ' Label15
        ' 
        Label15.AutoSize = True
        Label15.Font = New System.Drawing.Font("Gotham Bold", 12F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CByte(0))
        Label15.ForeColor = System.Drawing.Color.Black
        Label15.Location = New System.Drawing.Point(17, 16)
        Label15.Name = "Label15"
        Label15.Size = New System.Drawing.Size(132, 24)
        Label15.TabIndex = 2028
        Label15.Text = "FROM DATE"
        Label15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        ' 
        ' DTP_To
        ' 
        DTP_To.CalendarForeColor = System.Drawing.Color.Navy
        DTP_To.CalendarTitleForeColor = System.Drawing.Color.Navy
        DTP_To.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CByte(0))
        DTP_To.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        DTP_To.Location = New System.Drawing.Point(173, 63)
        DTP_To.Margin = New System.Windows.Forms.Padding(6, 5, 6, 5)
        DTP_To.Name = "DTP_To"
        DTP_To.Size = New System.Drawing.Size(175, 26)
        DTP_To.TabIndex = 2027
        ' 
        ' DTP_From
        ' 
        DTP_From.CalendarForeColor = System.Drawing.Color.Navy
        DTP_From.CalendarTitleForeColor = System.Drawing.Color.Navy
        DTP_From.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CByte(0))
        DTP_From.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        DTP_From.Location = New System.Drawing.Point(173, 14)
        DTP_From.Margin = New System.Windows.Forms.Padding(6, 5, 6, 5)
        DTP_From.Name = "DTP_From"
        DTP_From.Size = New System.Drawing.Size(175, 26)
        DTP_From.TabIndex = 2026
        ' 
        ' Frm_LookUp_Quotation
        ' 
        AutoScaleDimensions = New System.Drawing.SizeF(8F, 16F)
        AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        BackColor = System.Drawing.Color.White
        ClientSize = New System.Drawing.Size(1173, 621)
        Controls.Add(Label1)
        Controls.Add(Label15)
        Controls.Add(DTP_To)
        Controls.Add(DTP_From)
        Controls.Add(Button1)
        Controls.Add(DG)
        Controls.Add(T_Client_Filter)
        Controls.Add(Label4)
        Controls.Add(T_Barcode)
        Controls.Add(Label3)
        Controls.Add(B_Close1)
        Controls.Add(T_Invoice_Number)
        Controls.Add(Label2)
        Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Name = "Frm_LookUp_Quotation"
        StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Text = "LookUp Quotation"
        CType(DG, System.ComponentModel.ISupportInitialize).EndInit()
        ResumeLayout(False)
        PerformLayout()
    End Sub
    Friend WithEvents Button1 As Button
    Friend WithEvents DG As DataGridView
    Friend WithEvents T_Client_Filter As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents T_Barcode As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents B_Close1 As Button
    Friend WithEvents T_Invoice_Number As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents Column1 As DataGridViewButtonColumn
    Friend WithEvents Label1 As Label
    Friend WithEvents Label15 As Label
    Friend WithEvents DTP_To As DateTimePicker
    Friend WithEvents DTP_From As DateTimePicker
End Class
