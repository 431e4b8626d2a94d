<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Setup_Configure_Printers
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Setup_Configure_Printers))
        Me.CB_Orders_1 = New System.Windows.Forms.ComboBox()
        Me.CB_Cashier = New System.Windows.Forms.ComboBox()
        Me.B_Add = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.DG_DROP = New System.Windows.Forms.DataGridView()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.CB_Orders_2 = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.CB_Barcode_Printer = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.CB_COM_PORT = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.CB_CAMERA = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.CB_BaudRate = New System.Windows.Forms.ComboBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.CB_DataBit = New System.Windows.Forms.ComboBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.CB_Parity = New System.Windows.Forms.ComboBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.CB_HandShake = New System.Windows.Forms.ComboBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.CB_StopBit = New System.Windows.Forms.ComboBox()
        Me.B_Close = New System.Windows.Forms.Button()
        CType(Me.DG_DROP, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'CB_Orders_1
        '
        Me.CB_Orders_1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Orders_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB_Orders_1.FormattingEnabled = True
        Me.CB_Orders_1.Location = New System.Drawing.Point(34, 65)
        Me.CB_Orders_1.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_Orders_1.Name = "CB_Orders_1"
        Me.CB_Orders_1.Size = New System.Drawing.Size(371, 28)
        Me.CB_Orders_1.TabIndex = 492
        '
        'CB_Cashier
        '
        Me.CB_Cashier.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Cashier.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB_Cashier.FormattingEnabled = True
        Me.CB_Cashier.Location = New System.Drawing.Point(450, 142)
        Me.CB_Cashier.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_Cashier.Name = "CB_Cashier"
        Me.CB_Cashier.Size = New System.Drawing.Size(371, 28)
        Me.CB_Cashier.TabIndex = 493
        '
        'B_Add
        '
        Me.B_Add.BackColor = System.Drawing.Color.Gray
        Me.B_Add.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Add.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.B_Add.FlatAppearance.BorderSize = 0
        Me.B_Add.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Add.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Add.ForeColor = System.Drawing.Color.White
        Me.B_Add.Location = New System.Drawing.Point(48, 547)
        Me.B_Add.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.B_Add.Name = "B_Add"
        Me.B_Add.Size = New System.Drawing.Size(181, 53)
        Me.B_Add.TabIndex = 610
        Me.B_Add.Text = "UPDATE"
        Me.B_Add.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(30, 41)
        Me.Label2.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(175, 20)
        Me.Label2.TabIndex = 612
        Me.Label2.Text = "ORDERS PRINTER 1"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(450, 118)
        Me.Label3.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(169, 20)
        Me.Label3.TabIndex = 613
        Me.Label3.Text = "CASHIER PRINTER"
        '
        'DG_DROP
        '
        Me.DG_DROP.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG_DROP.Location = New System.Drawing.Point(304, 3)
        Me.DG_DROP.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.DG_DROP.Name = "DG_DROP"
        Me.DG_DROP.RowHeadersWidth = 51
        Me.DG_DROP.Size = New System.Drawing.Size(47, 36)
        Me.DG_DROP.TabIndex = 614
        Me.DG_DROP.Visible = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(30, 118)
        Me.Label1.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(179, 20)
        Me.Label1.TabIndex = 616
        Me.Label1.Text = "ORDERS PRINTER 2"
        '
        'CB_Orders_2
        '
        Me.CB_Orders_2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Orders_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB_Orders_2.FormattingEnabled = True
        Me.CB_Orders_2.Location = New System.Drawing.Point(34, 142)
        Me.CB_Orders_2.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_Orders_2.Name = "CB_Orders_2"
        Me.CB_Orders_2.Size = New System.Drawing.Size(371, 28)
        Me.CB_Orders_2.TabIndex = 615
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(450, 41)
        Me.Label4.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(178, 20)
        Me.Label4.TabIndex = 618
        Me.Label4.Text = "BARCODE PRINTER"
        '
        'CB_Barcode_Printer
        '
        Me.CB_Barcode_Printer.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Barcode_Printer.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB_Barcode_Printer.FormattingEnabled = True
        Me.CB_Barcode_Printer.Location = New System.Drawing.Point(450, 65)
        Me.CB_Barcode_Printer.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_Barcode_Printer.Name = "CB_Barcode_Printer"
        Me.CB_Barcode_Printer.Size = New System.Drawing.Size(371, 28)
        Me.CB_Barcode_Printer.TabIndex = 617
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(34, 289)
        Me.Label5.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(195, 20)
        Me.Label5.TabIndex = 620
        Me.Label5.Text = "BALANCE COM PORT"
        '
        'CB_COM_PORT
        '
        Me.CB_COM_PORT.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_COM_PORT.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB_COM_PORT.FormattingEnabled = True
        Me.CB_COM_PORT.Location = New System.Drawing.Point(34, 313)
        Me.CB_COM_PORT.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_COM_PORT.Name = "CB_COM_PORT"
        Me.CB_COM_PORT.Size = New System.Drawing.Size(371, 28)
        Me.CB_COM_PORT.TabIndex = 619
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(34, 211)
        Me.Label6.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(171, 20)
        Me.Label6.TabIndex = 622
        Me.Label6.Text = "DEFAULT CAMERA"
        '
        'CB_CAMERA
        '
        Me.CB_CAMERA.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_CAMERA.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB_CAMERA.ForeColor = System.Drawing.Color.Black
        Me.CB_CAMERA.FormattingEnabled = True
        Me.CB_CAMERA.Location = New System.Drawing.Point(34, 235)
        Me.CB_CAMERA.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_CAMERA.Name = "CB_CAMERA"
        Me.CB_CAMERA.Size = New System.Drawing.Size(371, 28)
        Me.CB_CAMERA.TabIndex = 621
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(450, 289)
        Me.Label7.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(110, 20)
        Me.Label7.TabIndex = 624
        Me.Label7.Text = "BAUD RATE"
        '
        'CB_BaudRate
        '
        Me.CB_BaudRate.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_BaudRate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB_BaudRate.FormattingEnabled = True
        Me.CB_BaudRate.Items.AddRange(New Object() {"1200", "2400", "4800", "9600", "14400", "19200", "38400", "57600", "115200", "128000", "256000"})
        Me.CB_BaudRate.Location = New System.Drawing.Point(450, 313)
        Me.CB_BaudRate.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_BaudRate.Name = "CB_BaudRate"
        Me.CB_BaudRate.Size = New System.Drawing.Size(371, 28)
        Me.CB_BaudRate.TabIndex = 623
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(34, 366)
        Me.Label8.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(88, 20)
        Me.Label8.TabIndex = 626
        Me.Label8.Text = "DATA BIT"
        '
        'CB_DataBit
        '
        Me.CB_DataBit.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_DataBit.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB_DataBit.FormattingEnabled = True
        Me.CB_DataBit.Items.AddRange(New Object() {"7", "8"})
        Me.CB_DataBit.Location = New System.Drawing.Point(34, 390)
        Me.CB_DataBit.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_DataBit.Name = "CB_DataBit"
        Me.CB_DataBit.Size = New System.Drawing.Size(371, 28)
        Me.CB_DataBit.TabIndex = 625
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(450, 366)
        Me.Label9.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(73, 20)
        Me.Label9.TabIndex = 628
        Me.Label9.Text = "PARITY"
        '
        'CB_Parity
        '
        Me.CB_Parity.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Parity.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB_Parity.FormattingEnabled = True
        Me.CB_Parity.Items.AddRange(New Object() {"Even", "None", "Odd", "Space", "Mark"})
        Me.CB_Parity.Location = New System.Drawing.Point(450, 390)
        Me.CB_Parity.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_Parity.Name = "CB_Parity"
        Me.CB_Parity.Size = New System.Drawing.Size(371, 28)
        Me.CB_Parity.TabIndex = 627
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(454, 446)
        Me.Label10.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(121, 20)
        Me.Label10.TabIndex = 632
        Me.Label10.Text = "HANDSHAKE"
        '
        'CB_HandShake
        '
        Me.CB_HandShake.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_HandShake.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB_HandShake.FormattingEnabled = True
        Me.CB_HandShake.Items.AddRange(New Object() {"None", "RequestToSendXOnXOff", "RequestToSend", "XOnXOff"})
        Me.CB_HandShake.Location = New System.Drawing.Point(450, 470)
        Me.CB_HandShake.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_HandShake.Name = "CB_HandShake"
        Me.CB_HandShake.Size = New System.Drawing.Size(371, 28)
        Me.CB_HandShake.TabIndex = 631
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(38, 446)
        Me.Label11.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(89, 20)
        Me.Label11.TabIndex = 630
        Me.Label11.Text = "STOP BIT"
        '
        'CB_StopBit
        '
        Me.CB_StopBit.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_StopBit.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB_StopBit.FormattingEnabled = True
        Me.CB_StopBit.Items.AddRange(New Object() {"None", "One", "OnePointFive", "Two"})
        Me.CB_StopBit.Location = New System.Drawing.Point(38, 470)
        Me.CB_StopBit.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_StopBit.Name = "CB_StopBit"
        Me.CB_StopBit.Size = New System.Drawing.Size(371, 28)
        Me.CB_StopBit.TabIndex = 629
        '
        'B_Close
        '
        Me.B_Close.BackColor = System.Drawing.Color.Gray
        Me.B_Close.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Close.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.B_Close.FlatAppearance.BorderSize = 0
        Me.B_Close.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Close.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Close.ForeColor = System.Drawing.Color.White
        Me.B_Close.Location = New System.Drawing.Point(640, 547)
        Me.B_Close.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.B_Close.Name = "B_Close"
        Me.B_Close.Size = New System.Drawing.Size(181, 53)
        Me.B_Close.TabIndex = 633
        Me.B_Close.Text = "CLOSE"
        Me.B_Close.UseVisualStyleBackColor = True
        '
        'Frm_Setup_Configure_Printers
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(872, 631)
        Me.Controls.Add(Me.B_Close)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.CB_HandShake)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.CB_StopBit)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.CB_Parity)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.CB_DataBit)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.CB_BaudRate)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.CB_CAMERA)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.CB_COM_PORT)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.CB_Barcode_Printer)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.CB_Orders_2)
        Me.Controls.Add(Me.DG_DROP)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.B_Add)
        Me.Controls.Add(Me.CB_Cashier)
        Me.Controls.Add(Me.CB_Orders_1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.Name = "Frm_Setup_Configure_Printers"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Setup Configure Printers"
        CType(Me.DG_DROP, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents CB_Orders_1 As Windows.Forms.ComboBox
    Friend WithEvents CB_Cashier As Windows.Forms.ComboBox
    Friend WithEvents B_Add As Windows.Forms.Button
    Friend WithEvents Label2 As Windows.Forms.Label
    Friend WithEvents Label3 As Windows.Forms.Label
    Friend WithEvents DG_DROP As Windows.Forms.DataGridView
    Friend WithEvents Label1 As Windows.Forms.Label
    Friend WithEvents CB_Orders_2 As Windows.Forms.ComboBox
    Friend WithEvents Label4 As Windows.Forms.Label
    Friend WithEvents CB_Barcode_Printer As Windows.Forms.ComboBox
    Friend WithEvents Label5 As Windows.Forms.Label
    Friend WithEvents CB_COM_PORT As Windows.Forms.ComboBox
    Friend WithEvents Label6 As Windows.Forms.Label
    Friend WithEvents CB_CAMERA As Windows.Forms.ComboBox
    Friend WithEvents Label7 As Windows.Forms.Label
    Friend WithEvents CB_BaudRate As Windows.Forms.ComboBox
    Friend WithEvents Label8 As Windows.Forms.Label
    Friend WithEvents CB_DataBit As Windows.Forms.ComboBox
    Friend WithEvents Label9 As Windows.Forms.Label
    Friend WithEvents CB_Parity As Windows.Forms.ComboBox
    Friend WithEvents Label10 As Windows.Forms.Label
    Friend WithEvents CB_HandShake As Windows.Forms.ComboBox
    Friend WithEvents Label11 As Windows.Forms.Label
    Friend WithEvents CB_StopBit As Windows.Forms.ComboBox
    Friend WithEvents B_Close As Windows.Forms.Button
End Class
