<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Shopify_Viewer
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Shopify_Viewer))
        Me.DG_Main = New System.Windows.Forms.DataGridView()
        Me.Column1 = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.DG_Details = New System.Windows.Forms.DataGridView()
        Me.B_Push = New System.Windows.Forms.Button()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.DTP_From = New System.Windows.Forms.DateTimePicker()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.DTP_TO = New System.Windows.Forms.DateTimePicker()
        Me.CB_Show_Cancelled = New System.Windows.Forms.CheckBox()
        Me.L_TOTAL_ORDERS = New System.Windows.Forms.Label()
        Me.Column2 = New System.Windows.Forms.DataGridViewButtonColumn()
        CType(Me.DG_Main, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DG_Details, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DG_Main
        '
        Me.DG_Main.AllowUserToAddRows = False
        Me.DG_Main.AllowUserToDeleteRows = False
        Me.DG_Main.BackgroundColor = System.Drawing.Color.White
        Me.DG_Main.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG_Main.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1})
        Me.DG_Main.Location = New System.Drawing.Point(13, 130)
        Me.DG_Main.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.DG_Main.Name = "DG_Main"
        Me.DG_Main.ReadOnly = True
        Me.DG_Main.RowHeadersVisible = False
        Me.DG_Main.RowHeadersWidth = 51
        Me.DG_Main.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DG_Main.Size = New System.Drawing.Size(1608, 410)
        Me.DG_Main.TabIndex = 18651
        '
        'Column1
        '
        Me.Column1.Frozen = True
        Me.Column1.HeaderText = "SELECT"
        Me.Column1.MinimumWidth = 6
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        Me.Column1.Width = 125
        '
        'DG_Details
        '
        Me.DG_Details.AllowUserToAddRows = False
        Me.DG_Details.AllowUserToDeleteRows = False
        Me.DG_Details.BackgroundColor = System.Drawing.Color.White
        Me.DG_Details.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG_Details.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column2})
        Me.DG_Details.Location = New System.Drawing.Point(13, 576)
        Me.DG_Details.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.DG_Details.Name = "DG_Details"
        Me.DG_Details.ReadOnly = True
        Me.DG_Details.RowHeadersVisible = False
        Me.DG_Details.RowHeadersWidth = 51
        Me.DG_Details.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DG_Details.Size = New System.Drawing.Size(1608, 310)
        Me.DG_Details.TabIndex = 18652
        '
        'B_Push
        '
        Me.B_Push.BackColor = System.Drawing.Color.Gray
        Me.B_Push.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Push.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Push.FlatAppearance.BorderSize = 0
        Me.B_Push.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Push.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Push.ForeColor = System.Drawing.Color.White
        Me.B_Push.Location = New System.Drawing.Point(1131, 24)
        Me.B_Push.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.B_Push.Name = "B_Push"
        Me.B_Push.Size = New System.Drawing.Size(293, 62)
        Me.B_Push.TabIndex = 18653
        Me.B_Push.Text = "VIEW MY ORDERS"
        Me.B_Push.UseVisualStyleBackColor = False
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Location = New System.Drawing.Point(21, 14)
        Me.Label15.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(61, 20)
        Me.Label15.TabIndex = 18655
        Me.Label15.Text = "FROM"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DTP_From
        '
        Me.DTP_From.CalendarForeColor = System.Drawing.Color.Navy
        Me.DTP_From.CalendarTitleForeColor = System.Drawing.Color.Navy
        Me.DTP_From.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTP_From.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTP_From.Location = New System.Drawing.Point(133, 14)
        Me.DTP_From.Margin = New System.Windows.Forms.Padding(5)
        Me.DTP_From.Name = "DTP_From"
        Me.DTP_From.Size = New System.Drawing.Size(181, 26)
        Me.DTP_From.TabIndex = 18654
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(21, 62)
        Me.Label1.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(33, 20)
        Me.Label1.TabIndex = 18657
        Me.Label1.Text = "TO"
        '
        'DTP_TO
        '
        Me.DTP_TO.CalendarForeColor = System.Drawing.Color.Navy
        Me.DTP_TO.CalendarTitleForeColor = System.Drawing.Color.Navy
        Me.DTP_TO.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTP_TO.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTP_TO.Location = New System.Drawing.Point(133, 60)
        Me.DTP_TO.Margin = New System.Windows.Forms.Padding(5)
        Me.DTP_TO.Name = "DTP_TO"
        Me.DTP_TO.Size = New System.Drawing.Size(181, 26)
        Me.DTP_TO.TabIndex = 18656
        '
        'CB_Show_Cancelled
        '
        Me.CB_Show_Cancelled.BackColor = System.Drawing.Color.Gray
        Me.CB_Show_Cancelled.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CB_Show_Cancelled.Font = New System.Drawing.Font("Gotham Bold", 8.2!)
        Me.CB_Show_Cancelled.ForeColor = System.Drawing.Color.White
        Me.CB_Show_Cancelled.Location = New System.Drawing.Point(339, 13)
        Me.CB_Show_Cancelled.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_Show_Cancelled.Name = "CB_Show_Cancelled"
        Me.CB_Show_Cancelled.Size = New System.Drawing.Size(244, 42)
        Me.CB_Show_Cancelled.TabIndex = 18690
        Me.CB_Show_Cancelled.Text = "Show Cancelled Orders"
        Me.CB_Show_Cancelled.UseVisualStyleBackColor = False
        '
        'L_TOTAL_ORDERS
        '
        Me.L_TOTAL_ORDERS.AutoSize = True
        Me.L_TOTAL_ORDERS.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_TOTAL_ORDERS.ForeColor = System.Drawing.Color.Black
        Me.L_TOTAL_ORDERS.Location = New System.Drawing.Point(21, 552)
        Me.L_TOTAL_ORDERS.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.L_TOTAL_ORDERS.Name = "L_TOTAL_ORDERS"
        Me.L_TOTAL_ORDERS.Size = New System.Drawing.Size(148, 20)
        Me.L_TOTAL_ORDERS.TabIndex = 18691
        Me.L_TOTAL_ORDERS.Text = "TOTAL ORDERS:"
        Me.L_TOTAL_ORDERS.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Column2
        '
        Me.Column2.HeaderText = "SELECT ITEM"
        Me.Column2.MinimumWidth = 6
        Me.Column2.Name = "Column2"
        Me.Column2.ReadOnly = True
        Me.Column2.Width = 125
        '
        'Frm_Shopify_Viewer
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1680, 899)
        Me.Controls.Add(Me.L_TOTAL_ORDERS)
        Me.Controls.Add(Me.CB_Show_Cancelled)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.DTP_From)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.DTP_TO)
        Me.Controls.Add(Me.DG_Main)
        Me.Controls.Add(Me.B_Push)
        Me.Controls.Add(Me.DG_Details)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Frm_Shopify_Viewer"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Shopify Viewer"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.DG_Main, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DG_Details, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents DG_Main As Windows.Forms.DataGridView
    Friend WithEvents Column1 As Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents B_Push As Windows.Forms.Button
    Friend WithEvents DG_Details As Windows.Forms.DataGridView
    Friend WithEvents Label15 As Windows.Forms.Label
    Friend WithEvents DTP_From As Windows.Forms.DateTimePicker
    Friend WithEvents Label1 As Windows.Forms.Label
    Friend WithEvents DTP_TO As Windows.Forms.DateTimePicker
    Friend WithEvents CB_Show_Cancelled As Windows.Forms.CheckBox
    Friend WithEvents L_TOTAL_ORDERS As Windows.Forms.Label
    Friend WithEvents Column2 As Windows.Forms.DataGridViewButtonColumn
End Class
