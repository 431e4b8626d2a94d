<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Operations_Production_Orders_Template1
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Operations_Production_Orders_Template1))
        Me.Label2 = New System.Windows.Forms.Label()
        Me.DTP_Entry_Date = New System.Windows.Forms.DateTimePicker()
        Me.T_Client_Name = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.CB_Source = New System.Windows.Forms.ComboBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.T_Source_Notes = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.T_Occasion = New System.Windows.Forms.TextBox()
        Me.CB_Collection = New System.Windows.Forms.ComboBox()
        Me.L_Collection = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.T_Other_Remarks = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.T_Sub_Collection = New System.Windows.Forms.TextBox()
        Me.T_Barcode = New System.Windows.Forms.TextBox()
        Me.L_Barcode = New System.Windows.Forms.Label()
        Me.T_Description = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.T_Available_QTY = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.T_Ordered_QTY = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.T_QTY_To_Produce = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.B_Add_To_List = New System.Windows.Forms.Button()
        Me.B_Search_Item = New System.Windows.Forms.Button()
        Me.BP_Load_Client = New System.Windows.Forms.Button()
        Me.DG = New System.Windows.Forms.DataGridView()
        Me.DG_Temp = New System.Windows.Forms.DataGridView()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.T_Price = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        CType(Me.DG, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DG_Temp, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(14, 20)
        Me.Label2.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(46, 21)
        Me.Label2.TabIndex = 310
        Me.Label2.Text = "Date"
        '
        'DTP_Entry_Date
        '
        Me.DTP_Entry_Date.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTP_Entry_Date.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.DTP_Entry_Date.Location = New System.Drawing.Point(70, 16)
        Me.DTP_Entry_Date.Margin = New System.Windows.Forms.Padding(5)
        Me.DTP_Entry_Date.Name = "DTP_Entry_Date"
        Me.DTP_Entry_Date.Size = New System.Drawing.Size(175, 27)
        Me.DTP_Entry_Date.TabIndex = 309
        '
        'T_Client_Name
        '
        Me.T_Client_Name.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.T_Client_Name.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Client_Name.ForeColor = System.Drawing.Color.White
        Me.T_Client_Name.Location = New System.Drawing.Point(9, 51)
        Me.T_Client_Name.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Client_Name.Name = "T_Client_Name"
        Me.T_Client_Name.ReadOnly = True
        Me.T_Client_Name.Size = New System.Drawing.Size(335, 26)
        Me.T_Client_Name.TabIndex = 18631
        Me.T_Client_Name.Text = "Press on the loupe to Select Client"
        Me.T_Client_Name.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(373, 16)
        Me.Label11.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(60, 21)
        Me.Label11.TabIndex = 18693
        Me.Label11.Text = "Source"
        '
        'CB_Source
        '
        Me.CB_Source.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.CB_Source.ForeColor = System.Drawing.Color.Black
        Me.CB_Source.FormattingEnabled = True
        Me.CB_Source.Location = New System.Drawing.Point(531, 15)
        Me.CB_Source.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_Source.Name = "CB_Source"
        Me.CB_Source.Size = New System.Drawing.Size(231, 27)
        Me.CB_Source.TabIndex = 18692
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(373, 54)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(108, 21)
        Me.Label10.TabIndex = 18711
        Me.Label10.Text = "Source Notes"
        '
        'T_Source_Notes
        '
        Me.T_Source_Notes.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Source_Notes.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.T_Source_Notes.ForeColor = System.Drawing.Color.Black
        Me.T_Source_Notes.Location = New System.Drawing.Point(531, 54)
        Me.T_Source_Notes.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Source_Notes.Name = "T_Source_Notes"
        Me.T_Source_Notes.Size = New System.Drawing.Size(231, 27)
        Me.T_Source_Notes.TabIndex = 18710
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(782, 13)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(77, 21)
        Me.Label1.TabIndex = 18713
        Me.Label1.Text = "Occasion"
        '
        'T_Occasion
        '
        Me.T_Occasion.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Occasion.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.T_Occasion.ForeColor = System.Drawing.Color.Black
        Me.T_Occasion.Location = New System.Drawing.Point(904, 10)
        Me.T_Occasion.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Occasion.Name = "T_Occasion"
        Me.T_Occasion.Size = New System.Drawing.Size(231, 27)
        Me.T_Occasion.TabIndex = 18712
        '
        'CB_Collection
        '
        Me.CB_Collection.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Collection.ForeColor = System.Drawing.Color.Black
        Me.CB_Collection.FormattingEnabled = True
        Me.CB_Collection.Location = New System.Drawing.Point(904, 50)
        Me.CB_Collection.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CB_Collection.Name = "CB_Collection"
        Me.CB_Collection.Size = New System.Drawing.Size(231, 28)
        Me.CB_Collection.TabIndex = 18715
        '
        'L_Collection
        '
        Me.L_Collection.AutoSize = True
        Me.L_Collection.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.L_Collection.ForeColor = System.Drawing.Color.Black
        Me.L_Collection.Location = New System.Drawing.Point(782, 57)
        Me.L_Collection.Name = "L_Collection"
        Me.L_Collection.Size = New System.Drawing.Size(83, 20)
        Me.L_Collection.TabIndex = 18714
        Me.L_Collection.Text = "Collection"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(373, 99)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(122, 21)
        Me.Label3.TabIndex = 18717
        Me.Label3.Text = "Other Remarks"
        '
        'T_Other_Remarks
        '
        Me.T_Other_Remarks.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Other_Remarks.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.T_Other_Remarks.ForeColor = System.Drawing.Color.Black
        Me.T_Other_Remarks.Location = New System.Drawing.Point(531, 99)
        Me.T_Other_Remarks.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Other_Remarks.Multiline = True
        Me.T_Other_Remarks.Name = "T_Other_Remarks"
        Me.T_Other_Remarks.Size = New System.Drawing.Size(231, 65)
        Me.T_Other_Remarks.TabIndex = 18716
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(782, 99)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(114, 21)
        Me.Label4.TabIndex = 18719
        Me.Label4.Text = "Sub Collection"
        '
        'T_Sub_Collection
        '
        Me.T_Sub_Collection.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Sub_Collection.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.T_Sub_Collection.ForeColor = System.Drawing.Color.Black
        Me.T_Sub_Collection.Location = New System.Drawing.Point(904, 96)
        Me.T_Sub_Collection.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Sub_Collection.Name = "T_Sub_Collection"
        Me.T_Sub_Collection.Size = New System.Drawing.Size(231, 27)
        Me.T_Sub_Collection.TabIndex = 18718
        '
        'T_Barcode
        '
        Me.T_Barcode.BackColor = System.Drawing.Color.White
        Me.T_Barcode.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Barcode.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Barcode.ForeColor = System.Drawing.Color.Black
        Me.T_Barcode.Location = New System.Drawing.Point(904, 141)
        Me.T_Barcode.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Barcode.Name = "T_Barcode"
        Me.T_Barcode.Size = New System.Drawing.Size(231, 26)
        Me.T_Barcode.TabIndex = 18720
        '
        'L_Barcode
        '
        Me.L_Barcode.AutoSize = True
        Me.L_Barcode.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.L_Barcode.ForeColor = System.Drawing.Color.Black
        Me.L_Barcode.Location = New System.Drawing.Point(787, 144)
        Me.L_Barcode.Name = "L_Barcode"
        Me.L_Barcode.Size = New System.Drawing.Size(72, 20)
        Me.L_Barcode.TabIndex = 18721
        Me.L_Barcode.Text = "Barcode"
        '
        'T_Description
        '
        Me.T_Description.BackColor = System.Drawing.Color.White
        Me.T_Description.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Description.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Description.ForeColor = System.Drawing.Color.Black
        Me.T_Description.Location = New System.Drawing.Point(1321, 12)
        Me.T_Description.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Description.Name = "T_Description"
        Me.T_Description.Size = New System.Drawing.Size(359, 26)
        Me.T_Description.TabIndex = 18722
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(1169, 17)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(95, 20)
        Me.Label5.TabIndex = 18723
        Me.Label5.Text = "Description"
        '
        'T_Available_QTY
        '
        Me.T_Available_QTY.BackColor = System.Drawing.Color.White
        Me.T_Available_QTY.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Available_QTY.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Available_QTY.ForeColor = System.Drawing.Color.Black
        Me.T_Available_QTY.Location = New System.Drawing.Point(1321, 54)
        Me.T_Available_QTY.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Available_QTY.Name = "T_Available_QTY"
        Me.T_Available_QTY.Size = New System.Drawing.Size(95, 26)
        Me.T_Available_QTY.TabIndex = 18724
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(1165, 57)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(114, 20)
        Me.Label6.TabIndex = 18725
        Me.Label6.Text = "Available QTY"
        '
        'T_Ordered_QTY
        '
        Me.T_Ordered_QTY.BackColor = System.Drawing.Color.White
        Me.T_Ordered_QTY.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Ordered_QTY.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Ordered_QTY.ForeColor = System.Drawing.Color.Black
        Me.T_Ordered_QTY.Location = New System.Drawing.Point(1321, 96)
        Me.T_Ordered_QTY.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Ordered_QTY.Name = "T_Ordered_QTY"
        Me.T_Ordered_QTY.Size = New System.Drawing.Size(95, 26)
        Me.T_Ordered_QTY.TabIndex = 18726
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(1165, 99)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(108, 20)
        Me.Label7.TabIndex = 18727
        Me.Label7.Text = "Ordered QTY"
        '
        'T_QTY_To_Produce
        '
        Me.T_QTY_To_Produce.BackColor = System.Drawing.Color.White
        Me.T_QTY_To_Produce.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_QTY_To_Produce.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_QTY_To_Produce.ForeColor = System.Drawing.Color.Black
        Me.T_QTY_To_Produce.Location = New System.Drawing.Point(1321, 141)
        Me.T_QTY_To_Produce.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_QTY_To_Produce.Name = "T_QTY_To_Produce"
        Me.T_QTY_To_Produce.Size = New System.Drawing.Size(95, 26)
        Me.T_QTY_To_Produce.TabIndex = 18728
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(1165, 144)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(133, 20)
        Me.Label8.TabIndex = 18729
        Me.Label8.Text = "QTY To Produce"
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.Gray
        Me.Button1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.Button1.FlatAppearance.BorderSize = 0
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Button1.ForeColor = System.Drawing.Color.White
        Me.Button1.Location = New System.Drawing.Point(1771, 13)
        Me.Button1.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(139, 59)
        Me.Button1.TabIndex = 18732
        Me.Button1.Text = "Close"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'B_Add_To_List
        '
        Me.B_Add_To_List.BackColor = System.Drawing.Color.Gray
        Me.B_Add_To_List.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Add_To_List.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.B_Add_To_List.FlatAppearance.BorderSize = 0
        Me.B_Add_To_List.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Add_To_List.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.B_Add_To_List.ForeColor = System.Drawing.Color.White
        Me.B_Add_To_List.Location = New System.Drawing.Point(1567, 125)
        Me.B_Add_To_List.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.B_Add_To_List.Name = "B_Add_To_List"
        Me.B_Add_To_List.Size = New System.Drawing.Size(117, 59)
        Me.B_Add_To_List.TabIndex = 18731
        Me.B_Add_To_List.Text = "Add to List"
        Me.B_Add_To_List.UseVisualStyleBackColor = True
        '
        'B_Search_Item
        '
        Me.B_Search_Item.BackColor = System.Drawing.Color.Gray
        Me.B_Search_Item.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Search_Item.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.B_Search_Item.FlatAppearance.BorderSize = 0
        Me.B_Search_Item.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Search_Item.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.B_Search_Item.ForeColor = System.Drawing.Color.White
        Me.B_Search_Item.Location = New System.Drawing.Point(1437, 125)
        Me.B_Search_Item.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.B_Search_Item.Name = "B_Search_Item"
        Me.B_Search_Item.Size = New System.Drawing.Size(120, 59)
        Me.B_Search_Item.TabIndex = 18730
        Me.B_Search_Item.Text = "Search For Item"
        Me.B_Search_Item.UseVisualStyleBackColor = True
        '
        'BP_Load_Client
        '
        Me.BP_Load_Client.BackColor = System.Drawing.Color.Transparent
        Me.BP_Load_Client.BackgroundImage = CType(resources.GetObject("BP_Load_Client.BackgroundImage"), System.Drawing.Image)
        Me.BP_Load_Client.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BP_Load_Client.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BP_Load_Client.FlatAppearance.BorderSize = 0
        Me.BP_Load_Client.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BP_Load_Client.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BP_Load_Client.ForeColor = System.Drawing.Color.Black
        Me.BP_Load_Client.Location = New System.Drawing.Point(293, 12)
        Me.BP_Load_Client.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.BP_Load_Client.Name = "BP_Load_Client"
        Me.BP_Load_Client.Size = New System.Drawing.Size(51, 37)
        Me.BP_Load_Client.TabIndex = 18632
        Me.BP_Load_Client.UseVisualStyleBackColor = False
        '
        'DG
        '
        Me.DG.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG.Location = New System.Drawing.Point(221, 96)
        Me.DG.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.DG.Name = "DG"
        Me.DG.RowHeadersWidth = 51
        Me.DG.Size = New System.Drawing.Size(53, 30)
        Me.DG.TabIndex = 18782
        Me.DG.Visible = False
        '
        'DG_Temp
        '
        Me.DG_Temp.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG_Temp.Location = New System.Drawing.Point(136, 96)
        Me.DG_Temp.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.DG_Temp.Name = "DG_Temp"
        Me.DG_Temp.RowHeadersWidth = 51
        Me.DG_Temp.Size = New System.Drawing.Size(53, 30)
        Me.DG_Temp.TabIndex = 18783
        Me.DG_Temp.Visible = False
        '
        'ComboBox1
        '
        Me.ComboBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.ComboBox1.ForeColor = System.Drawing.Color.Black
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Items.AddRange(New Object() {"Pending", "Produced", "Finalized"})
        Me.ComboBox1.Location = New System.Drawing.Point(1509, 95)
        Me.ComboBox1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(171, 28)
        Me.ComboBox1.TabIndex = 18785
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(1433, 98)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(59, 22)
        Me.Label9.TabIndex = 18784
        Me.Label9.Text = "Status"
        '
        'T_Price
        '
        Me.T_Price.BackColor = System.Drawing.Color.White
        Me.T_Price.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Price.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Price.ForeColor = System.Drawing.Color.Black
        Me.T_Price.Location = New System.Drawing.Point(1509, 52)
        Me.T_Price.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Price.Name = "T_Price"
        Me.T_Price.Size = New System.Drawing.Size(171, 26)
        Me.T_Price.TabIndex = 18786
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(1433, 54)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(50, 22)
        Me.Label12.TabIndex = 18787
        Me.Label12.Text = "Price"
        '
        'Frm_Operations_Production_Orders_Template1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1924, 826)
        Me.Controls.Add(Me.T_Price)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.ComboBox1)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.DG_Temp)
        Me.Controls.Add(Me.DG)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.B_Add_To_List)
        Me.Controls.Add(Me.B_Search_Item)
        Me.Controls.Add(Me.T_QTY_To_Produce)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.T_Ordered_QTY)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.T_Available_QTY)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.T_Description)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.T_Barcode)
        Me.Controls.Add(Me.L_Barcode)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.T_Sub_Collection)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.T_Other_Remarks)
        Me.Controls.Add(Me.CB_Collection)
        Me.Controls.Add(Me.L_Collection)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.T_Occasion)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.T_Source_Notes)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.CB_Source)
        Me.Controls.Add(Me.BP_Load_Client)
        Me.Controls.Add(Me.T_Client_Name)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.DTP_Entry_Date)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Frm_Operations_Production_Orders_Template1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Orders Management"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.DG, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DG_Temp, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label2 As Label
    Friend WithEvents DTP_Entry_Date As DateTimePicker
    Friend WithEvents BP_Load_Client As Button
    Friend WithEvents T_Client_Name As TextBox
    Friend WithEvents Label11 As Label
    Friend WithEvents CB_Source As ComboBox
    Friend WithEvents Label10 As Label
    Friend WithEvents T_Source_Notes As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents T_Occasion As TextBox
    Friend WithEvents CB_Collection As ComboBox
    Friend WithEvents L_Collection As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents T_Other_Remarks As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents T_Sub_Collection As TextBox
    Friend WithEvents T_Barcode As TextBox
    Friend WithEvents L_Barcode As Label
    Friend WithEvents T_Description As TextBox
    Friend WithEvents Label5 As Label
    Friend WithEvents T_Available_QTY As TextBox
    Friend WithEvents Label6 As Label
    Friend WithEvents T_Ordered_QTY As TextBox
    Friend WithEvents Label7 As Label
    Friend WithEvents T_QTY_To_Produce As TextBox
    Friend WithEvents Label8 As Label
    Friend WithEvents B_Search_Item As Button
    Friend WithEvents B_Add_To_List As Button
    Friend WithEvents Button1 As Button
    Friend WithEvents DG As DataGridView
    Friend WithEvents DG_Temp As DataGridView
    Friend WithEvents ComboBox1 As ComboBox
    Friend WithEvents Label9 As Label
    Friend WithEvents T_Price As TextBox
    Friend WithEvents Label12 As Label
End Class
