Partial Class Frm_Import_Excel
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer

    'NOTE: The following procedure is required by the Windows Form Designer
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.T_File_Name = New System.Windows.Forms.TextBox()
        Me.T_Directory = New System.Windows.Forms.TextBox()
        Me.DG = New System.Windows.Forms.DataGridView()
        Me.B_Browse = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.DG_TEMP = New System.Windows.Forms.DataGridView()
        Me.BP_Load_Client = New System.Windows.Forms.Button()
        Me.T_Supplier_Name = New System.Windows.Forms.TextBox()
        Me.L_Warehouse = New System.Windows.Forms.Label()
        Me.CB_Warehouse = New System.Windows.Forms.ComboBox()
        Me.T_IMAGES_DIRECTORY = New System.Windows.Forms.TextBox()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.CB_PRINT_BARCODE = New System.Windows.Forms.CheckBox()
        Me.PB_Gallery1 = New System.Windows.Forms.PictureBox()
        Me.CB_Prices_Secondary_Currency = New System.Windows.Forms.CheckBox()
        Me.B_Migration_Import = New System.Windows.Forms.Button()
        Me.B_Migration_Save = New System.Windows.Forms.Button()
        Me.CB_USE_REF_BARCODE = New System.Windows.Forms.CheckBox()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.CB_Skip_Already_Existing_Images = New System.Windows.Forms.CheckBox()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.Button11 = New System.Windows.Forms.Button()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.Button12 = New System.Windows.Forms.Button()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.Button13 = New System.Windows.Forms.Button()
        Me.Button14 = New System.Windows.Forms.Button()
        Me.TabPage6 = New System.Windows.Forms.TabPage()
        Me.Button18 = New System.Windows.Forms.Button()
        Me.Button19 = New System.Windows.Forms.Button()
        Me.TabPage7 = New System.Windows.Forms.TabPage()
        Me.B_Import_Gems_File = New System.Windows.Forms.Button()
        Me.B_Save_Gems = New System.Windows.Forms.Button()
        Me.CB_Gems_Inventory = New System.Windows.Forms.CheckBox()
        Me.TabPage8 = New System.Windows.Forms.TabPage()
        Me.Button15 = New System.Windows.Forms.Button()
        Me.Button16 = New System.Windows.Forms.Button()
        Me.CB_Validate_Prices_With_Rapnet = New System.Windows.Forms.CheckBox()
        Me.B_REPORT_DICREPANCIES_RAPNET = New System.Windows.Forms.Button()
        Me.CB_Template2 = New System.Windows.Forms.CheckBox()
        Me.B_Save_Stone_Details_Barcode = New System.Windows.Forms.TextBox()
        Me.CB_SKIP_EXISTING_STONES = New System.Windows.Forms.CheckBox()
        Me.Button17 = New System.Windows.Forms.Button()
        Me.Button20 = New System.Windows.Forms.Button()
        Me.Button22 = New System.Windows.Forms.Button()
        Me.Button23 = New System.Windows.Forms.Button()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.B_Import_Other_Details = New System.Windows.Forms.Button()
        Me.B_Update_Max_Sequence = New System.Windows.Forms.Button()
        CType(Me.DG, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DG_TEMP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB_Gallery1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        Me.TabPage7.SuspendLayout()
        Me.TabPage8.SuspendLayout()
        Me.SuspendLayout()
        '
        'T_File_Name
        '
        Me.T_File_Name.Location = New System.Drawing.Point(10, 10)
        Me.T_File_Name.Size = New System.Drawing.Size(150, 24)
        Me.T_File_Name.Name = "T_File_Name"
        '
        'T_Directory
        '
        Me.T_Directory.Location = New System.Drawing.Point(168, 10)
        Me.T_Directory.Size = New System.Drawing.Size(150, 24)
        Me.T_Directory.Name = "T_Directory"
        '
        'DG
        '
        Me.DG.Location = New System.Drawing.Point(10, 390)
        Me.DG.Size = New System.Drawing.Size(600, 220)
        Me.DG.Name = "DG"
        Me.DG.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        '
        'B_Browse
        '
        Me.B_Browse.Location = New System.Drawing.Point(326, 10)
        Me.B_Browse.Size = New System.Drawing.Size(150, 34)
        Me.B_Browse.Name = "B_Browse"
        Me.B_Browse.Text = "Browse"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(484, 10)
        Me.Button1.Size = New System.Drawing.Size(150, 34)
        Me.Button1.Name = "Button1"
        Me.Button1.Text = "Button1"
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(642, 10)
        Me.Button2.Size = New System.Drawing.Size(150, 34)
        Me.Button2.Name = "Button2"
        Me.Button2.Text = "Button2"
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(800, 10)
        Me.Button3.Size = New System.Drawing.Size(150, 34)
        Me.Button3.Name = "Button3"
        Me.Button3.Text = "Save Diamond Stock"
        '
        'DG_TEMP
        '
        Me.DG_TEMP.Location = New System.Drawing.Point(618, 390)
        Me.DG_TEMP.Size = New System.Drawing.Size(600, 220)
        Me.DG_TEMP.Name = "DG_TEMP"
        Me.DG_TEMP.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG_TEMP.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        '
        'BP_Load_Client
        '
        Me.BP_Load_Client.Location = New System.Drawing.Point(958, 10)
        Me.BP_Load_Client.Size = New System.Drawing.Size(150, 34)
        Me.BP_Load_Client.Name = "BP_Load_Client"
        Me.BP_Load_Client.Text = "Load Client"
        '
        'T_Supplier_Name
        '
        Me.T_Supplier_Name.Location = New System.Drawing.Point(10, 52)
        Me.T_Supplier_Name.Size = New System.Drawing.Size(150, 24)
        Me.T_Supplier_Name.Name = "T_Supplier_Name"
        '
        'L_Warehouse
        '
        Me.L_Warehouse.Location = New System.Drawing.Point(168, 52)
        Me.L_Warehouse.Size = New System.Drawing.Size(150, 22)
        Me.L_Warehouse.Name = "L_Warehouse"
        Me.L_Warehouse.Text = "Warehouse"
        '
        'CB_Warehouse
        '
        Me.CB_Warehouse.Location = New System.Drawing.Point(326, 52)
        Me.CB_Warehouse.Size = New System.Drawing.Size(150, 24)
        Me.CB_Warehouse.Name = "CB_Warehouse"
        '
        'T_IMAGES_DIRECTORY
        '
        Me.T_IMAGES_DIRECTORY.Location = New System.Drawing.Point(484, 52)
        Me.T_IMAGES_DIRECTORY.Size = New System.Drawing.Size(150, 24)
        Me.T_IMAGES_DIRECTORY.Name = "T_IMAGES_DIRECTORY"
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(642, 52)
        Me.Button4.Size = New System.Drawing.Size(150, 34)
        Me.Button4.Name = "Button4"
        Me.Button4.Text = "Images Folder"
        '
        'CB_PRINT_BARCODE
        '
        Me.CB_PRINT_BARCODE.Location = New System.Drawing.Point(800, 52)
        Me.CB_PRINT_BARCODE.Size = New System.Drawing.Size(150, 24)
        Me.CB_PRINT_BARCODE.Name = "CB_PRINT_BARCODE"
        Me.CB_PRINT_BARCODE.Text = "PRINT BARCODE"
        '
        'PB_Gallery1
        '
        Me.PB_Gallery1.Location = New System.Drawing.Point(958, 52)
        Me.PB_Gallery1.Size = New System.Drawing.Size(150, 120)
        Me.PB_Gallery1.Name = "PB_Gallery1"
        '
        'CB_Prices_Secondary_Currency
        '
        Me.CB_Prices_Secondary_Currency.Location = New System.Drawing.Point(10, 180)
        Me.CB_Prices_Secondary_Currency.Size = New System.Drawing.Size(150, 24)
        Me.CB_Prices_Secondary_Currency.Name = "CB_Prices_Secondary_Currency"
        Me.CB_Prices_Secondary_Currency.Text = "Prices Secondary Currency"
        '
        'B_Migration_Import
        '
        Me.B_Migration_Import.Location = New System.Drawing.Point(168, 180)
        Me.B_Migration_Import.Size = New System.Drawing.Size(150, 34)
        Me.B_Migration_Import.Name = "B_Migration_Import"
        Me.B_Migration_Import.Text = "Migration Import"
        '
        'B_Migration_Save
        '
        Me.B_Migration_Save.Location = New System.Drawing.Point(326, 180)
        Me.B_Migration_Save.Size = New System.Drawing.Size(150, 34)
        Me.B_Migration_Save.Name = "B_Migration_Save"
        Me.B_Migration_Save.Text = "Migration Save"
        '
        'CB_USE_REF_BARCODE
        '
        Me.CB_USE_REF_BARCODE.Location = New System.Drawing.Point(484, 180)
        Me.CB_USE_REF_BARCODE.Size = New System.Drawing.Size(150, 24)
        Me.CB_USE_REF_BARCODE.Name = "CB_USE_REF_BARCODE"
        Me.CB_USE_REF_BARCODE.Text = "USE REF BARCODE"
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(642, 180)
        Me.Button5.Size = New System.Drawing.Size(150, 34)
        Me.Button5.Name = "Button5"
        Me.Button5.Text = "Button5"
        '
        'Button6
        '
        Me.Button6.Location = New System.Drawing.Point(800, 180)
        Me.Button6.Size = New System.Drawing.Size(150, 34)
        Me.Button6.Name = "Button6"
        Me.Button6.Text = "Button6"
        '
        'Button7
        '
        Me.Button7.Location = New System.Drawing.Point(958, 180)
        Me.Button7.Size = New System.Drawing.Size(150, 34)
        Me.Button7.Name = "Button7"
        Me.Button7.Text = "Button7"
        '
        'CB_Skip_Already_Existing_Images
        '
        Me.CB_Skip_Already_Existing_Images.Location = New System.Drawing.Point(10, 222)
        Me.CB_Skip_Already_Existing_Images.Size = New System.Drawing.Size(150, 24)
        Me.CB_Skip_Already_Existing_Images.Name = "CB_Skip_Already_Existing_Images"
        Me.CB_Skip_Already_Existing_Images.Text = "Skip Already Existing Images"
        '
        'Button8
        '
        Me.Button8.Location = New System.Drawing.Point(168, 222)
        Me.Button8.Size = New System.Drawing.Size(150, 34)
        Me.Button8.Name = "Button8"
        Me.Button8.Text = "Button8"
        '
        'Button9
        '
        Me.Button9.Location = New System.Drawing.Point(326, 222)
        Me.Button9.Size = New System.Drawing.Size(150, 34)
        Me.Button9.Name = "Button9"
        Me.Button9.Text = "Button9"
        Me.Button9.Visible = False
        '
        'TabControl1
        '
        Me.TabControl1.Location = New System.Drawing.Point(10, 618)
        Me.TabControl1.Size = New System.Drawing.Size(410, 230)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Controls.Add(Me.TabPage6)
        Me.TabControl1.Controls.Add(Me.TabPage7)
        Me.TabControl1.Controls.Add(Me.TabPage8)
        '
        'TabPage1
        '
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Text = "TabPage1"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Text = "TabPage2"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'TabPage3
        '
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Text = "TabPage3"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'Button10
        '
        Me.Button10.Location = New System.Drawing.Point(484, 222)
        Me.Button10.Size = New System.Drawing.Size(150, 34)
        Me.Button10.Name = "Button10"
        Me.Button10.Text = "Button10"
        Me.Button10.Visible = False
        '
        'Button11
        '
        Me.Button11.Location = New System.Drawing.Point(642, 222)
        Me.Button11.Size = New System.Drawing.Size(150, 34)
        Me.Button11.Name = "Button11"
        Me.Button11.Text = "Button11"
        Me.Button11.Visible = False
        '
        'TabPage4
        '
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Text = "TabPage4"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'Button12
        '
        Me.Button12.Location = New System.Drawing.Point(800, 222)
        Me.Button12.Size = New System.Drawing.Size(150, 34)
        Me.Button12.Name = "Button12"
        Me.Button12.Text = "Button12"
        Me.Button12.Visible = False
        '
        'TabPage5
        '
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Text = "TabPage5"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'Button13
        '
        Me.Button13.Location = New System.Drawing.Point(958, 222)
        Me.Button13.Size = New System.Drawing.Size(150, 34)
        Me.Button13.Name = "Button13"
        Me.Button13.Text = "Import Gold File"
        '
        'Button14
        '
        Me.Button14.Location = New System.Drawing.Point(10, 264)
        Me.Button14.Size = New System.Drawing.Size(150, 34)
        Me.Button14.Name = "Button14"
        Me.Button14.Text = "Save Gold Stock"
        '
        'TabPage6
        '
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Text = "TabPage6"
        Me.TabPage6.UseVisualStyleBackColor = True
        '
        'Button18
        '
        Me.Button18.Location = New System.Drawing.Point(168, 264)
        Me.Button18.Size = New System.Drawing.Size(150, 34)
        Me.Button18.Name = "Button18"
        Me.Button18.Text = "Import Other Stock File"
        '
        'Button19
        '
        Me.Button19.Location = New System.Drawing.Point(326, 264)
        Me.Button19.Size = New System.Drawing.Size(150, 34)
        Me.Button19.Name = "Button19"
        Me.Button19.Text = "Button19"
        Me.Button19.Visible = False
        '
        'TabPage7
        '
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.Text = "TabPage7"
        Me.TabPage7.UseVisualStyleBackColor = True
        '
        'B_Import_Gems_File
        '
        Me.B_Import_Gems_File.Location = New System.Drawing.Point(484, 264)
        Me.B_Import_Gems_File.Size = New System.Drawing.Size(150, 34)
        Me.B_Import_Gems_File.Name = "B_Import_Gems_File"
        Me.B_Import_Gems_File.Text = "Import Gems File"
        '
        'B_Save_Gems
        '
        Me.B_Save_Gems.Location = New System.Drawing.Point(642, 264)
        Me.B_Save_Gems.Size = New System.Drawing.Size(150, 34)
        Me.B_Save_Gems.Name = "B_Save_Gems"
        Me.B_Save_Gems.Text = "Save Gems"
        '
        'CB_Gems_Inventory
        '
        Me.CB_Gems_Inventory.Location = New System.Drawing.Point(800, 264)
        Me.CB_Gems_Inventory.Size = New System.Drawing.Size(150, 24)
        Me.CB_Gems_Inventory.Name = "CB_Gems_Inventory"
        Me.CB_Gems_Inventory.Text = "Gems Inventory"
        '
        'TabPage8
        '
        Me.TabPage8.Name = "TabPage8"
        Me.TabPage8.Text = "TabPage8"
        Me.TabPage8.UseVisualStyleBackColor = True
        '
        'Button15
        '
        Me.Button15.Location = New System.Drawing.Point(958, 264)
        Me.Button15.Size = New System.Drawing.Size(150, 34)
        Me.Button15.Name = "Button15"
        Me.Button15.Text = "Button15"
        '
        'Button16
        '
        Me.Button16.Location = New System.Drawing.Point(10, 306)
        Me.Button16.Size = New System.Drawing.Size(150, 34)
        Me.Button16.Name = "Button16"
        Me.Button16.Text = "Button16"
        '
        'CB_Validate_Prices_With_Rapnet
        '
        Me.CB_Validate_Prices_With_Rapnet.Location = New System.Drawing.Point(168, 306)
        Me.CB_Validate_Prices_With_Rapnet.Size = New System.Drawing.Size(150, 24)
        Me.CB_Validate_Prices_With_Rapnet.Name = "CB_Validate_Prices_With_Rapnet"
        Me.CB_Validate_Prices_With_Rapnet.Text = "Validate Prices With Rapnet"
        '
        'B_REPORT_DICREPANCIES_RAPNET
        '
        Me.B_REPORT_DICREPANCIES_RAPNET.Location = New System.Drawing.Point(326, 306)
        Me.B_REPORT_DICREPANCIES_RAPNET.Size = New System.Drawing.Size(150, 34)
        Me.B_REPORT_DICREPANCIES_RAPNET.Name = "B_REPORT_DICREPANCIES_RAPNET"
        Me.B_REPORT_DICREPANCIES_RAPNET.Text = "REPORT DICREPANCIES RAPNET"
        '
        'CB_Template2
        '
        Me.CB_Template2.Location = New System.Drawing.Point(484, 306)
        Me.CB_Template2.Size = New System.Drawing.Size(150, 24)
        Me.CB_Template2.Name = "CB_Template2"
        Me.CB_Template2.Text = "Template2"
        '
        'B_Save_Stone_Details_Barcode
        '
        Me.B_Save_Stone_Details_Barcode.Location = New System.Drawing.Point(642, 306)
        Me.B_Save_Stone_Details_Barcode.Size = New System.Drawing.Size(150, 24)
        Me.B_Save_Stone_Details_Barcode.Name = "B_Save_Stone_Details_Barcode"
        '
        'CB_SKIP_EXISTING_STONES
        '
        Me.CB_SKIP_EXISTING_STONES.Location = New System.Drawing.Point(800, 306)
        Me.CB_SKIP_EXISTING_STONES.Size = New System.Drawing.Size(150, 24)
        Me.CB_SKIP_EXISTING_STONES.Name = "CB_SKIP_EXISTING_STONES"
        Me.CB_SKIP_EXISTING_STONES.Text = "SKIP EXISTING STONES"
        '
        'Button17
        '
        Me.Button17.Location = New System.Drawing.Point(958, 306)
        Me.Button17.Size = New System.Drawing.Size(150, 34)
        Me.Button17.Name = "Button17"
        Me.Button17.Text = "Button17"
        '
        'Button20
        '
        Me.Button20.Location = New System.Drawing.Point(10, 348)
        Me.Button20.Size = New System.Drawing.Size(150, 34)
        Me.Button20.Name = "Button20"
        Me.Button20.Text = "Button20"
        '
        'Button22
        '
        Me.Button22.Location = New System.Drawing.Point(168, 348)
        Me.Button22.Size = New System.Drawing.Size(150, 34)
        Me.Button22.Name = "Button22"
        Me.Button22.Text = "Button22"
        '
        'Button23
        '
        Me.Button23.Location = New System.Drawing.Point(326, 348)
        Me.Button23.Size = New System.Drawing.Size(150, 34)
        Me.Button23.Name = "Button23"
        Me.Button23.Text = "Button23"
        '
        'CheckBox1
        '
        Me.CheckBox1.Location = New System.Drawing.Point(484, 348)
        Me.CheckBox1.Size = New System.Drawing.Size(150, 24)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Text = "CheckBox1"
        '
        'B_Import_Other_Details
        '
        Me.B_Import_Other_Details.Location = New System.Drawing.Point(642, 348)
        Me.B_Import_Other_Details.Size = New System.Drawing.Size(150, 34)
        Me.B_Import_Other_Details.Name = "B_Import_Other_Details"
        Me.B_Import_Other_Details.Text = "Import Other Details"
        '
        'B_Update_Max_Sequence
        '
        Me.B_Update_Max_Sequence.Location = New System.Drawing.Point(800, 348)
        Me.B_Update_Max_Sequence.Size = New System.Drawing.Size(150, 34)
        Me.B_Update_Max_Sequence.Name = "B_Update_Max_Sequence"
        Me.B_Update_Max_Sequence.Text = "Update Max Sequence"
        '
        'Frm_Import_Excel
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(1228, 800)
        Me.Controls.Add(Me.T_File_Name)
        Me.Controls.Add(Me.T_Directory)
        Me.Controls.Add(Me.DG)
        Me.Controls.Add(Me.B_Browse)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.DG_TEMP)
        Me.Controls.Add(Me.BP_Load_Client)
        Me.Controls.Add(Me.T_Supplier_Name)
        Me.Controls.Add(Me.L_Warehouse)
        Me.Controls.Add(Me.CB_Warehouse)
        Me.Controls.Add(Me.T_IMAGES_DIRECTORY)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.CB_PRINT_BARCODE)
        Me.Controls.Add(Me.PB_Gallery1)
        Me.Controls.Add(Me.CB_Prices_Secondary_Currency)
        Me.Controls.Add(Me.B_Migration_Import)
        Me.Controls.Add(Me.B_Migration_Save)
        Me.Controls.Add(Me.CB_USE_REF_BARCODE)
        Me.Controls.Add(Me.Button5)
        Me.Controls.Add(Me.Button6)
        Me.Controls.Add(Me.Button7)
        Me.Controls.Add(Me.CB_Skip_Already_Existing_Images)
        Me.Controls.Add(Me.Button8)
        Me.Controls.Add(Me.Button9)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.Button10)
        Me.Controls.Add(Me.Button11)
        Me.Controls.Add(Me.Button12)
        Me.Controls.Add(Me.Button13)
        Me.Controls.Add(Me.Button14)
        Me.Controls.Add(Me.Button18)
        Me.Controls.Add(Me.Button19)
        Me.Controls.Add(Me.B_Import_Gems_File)
        Me.Controls.Add(Me.B_Save_Gems)
        Me.Controls.Add(Me.CB_Gems_Inventory)
        Me.Controls.Add(Me.Button15)
        Me.Controls.Add(Me.Button16)
        Me.Controls.Add(Me.CB_Validate_Prices_With_Rapnet)
        Me.Controls.Add(Me.B_REPORT_DICREPANCIES_RAPNET)
        Me.Controls.Add(Me.CB_Template2)
        Me.Controls.Add(Me.B_Save_Stone_Details_Barcode)
        Me.Controls.Add(Me.CB_SKIP_EXISTING_STONES)
        Me.Controls.Add(Me.Button17)
        Me.Controls.Add(Me.Button20)
        Me.Controls.Add(Me.Button22)
        Me.Controls.Add(Me.Button23)
        Me.Controls.Add(Me.CheckBox1)
        Me.Controls.Add(Me.B_Import_Other_Details)
        Me.Controls.Add(Me.B_Update_Max_Sequence)
        Me.Name = "Frm_Import_Excel"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Import Excel"
        CType(Me.DG, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DG_TEMP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB_Gallery1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage8.ResumeLayout(False)
        Me.TabPage7.ResumeLayout(False)
        Me.TabPage6.ResumeLayout(False)
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
