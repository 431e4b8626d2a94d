Partial Class Frm_Admin_Tool_Control
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()
        G_General_Features.Controls.Add(Me.TG_Warehouse_Funds_View)
        G_General_Features.Controls.Add(Me.Label61)
        G_General_Features.Controls.Add(Me.TG_LookUp_Suppliers_Show_Balances)
        G_General_Features.Controls.Add(Me.Label60)
        G_General_Features.Controls.Add(Me.TG_Apply_Grouping_On_Apprisal)
        G_General_Features.Controls.Add(Me.Label55)
        G_General_Features.Controls.Add(Me.Label54)
        G_General_Features.Controls.Add(Me.TG_Diamond_PO_Stone_Details_Auto_Add)
        G_General_Features.Controls.Add(Me.Label53)
        G_General_Features.Controls.Add(Me.TG_Skip_Sales_Margin_Profit_Money_Selling_Price)
        G_General_Features.Controls.Add(Me.Label52)
        G_General_Features.Controls.Add(Me.TG_Push_Item_To_Website)
        G_General_Features.Controls.Add(Me.Label51)
        G_General_Features.Controls.Add(Me.TG_Sales_Discount_On_Total)
        G_General_Features.Controls.Add(Me.Label50)
        G_General_Features.Controls.Add(Me.TG_Cash_Payment_Non_Zero_Balance)
        G_General_Features.Controls.Add(Me.TG_LAYAWAY_MANAGEMENT)
        G_General_Features.Controls.Add(Me.Label44)
        G_General_Features.Controls.Add(Me.TG_Weight_Before_Production_Loss_Control)
        G_General_Features.Controls.Add(Me.Label43)
        G_General_Features.Controls.Add(Me.TG_Group_Stones_By_Name)
        G_General_Features.Controls.Add(Me.Label42)
        G_General_Features.Controls.Add(Me.TG_Diamond_PO_Stone_Details_Cost_Control_Default)
        G_General_Features.Controls.Add(Me.Label41)
        G_General_Features.Controls.Add(Me.TG_Diamond_PO_Stone_Details_Cost_Control)
        G_General_Features.Controls.Add(Me.Label39)
        G_General_Features.Controls.Add(Me.TG_Sell_Certified_Stones_Rap_Net_Price)
        G_General_Features.Controls.Add(Me.Label38)
        G_General_Features.Controls.Add(Me.TG_Sales_Gold_Set_Labor_Per_Gram_All)
        G_General_Features.Controls.Add(Me.Label37)
        G_General_Features.Controls.Add(Me.TG_Group_Sales_By_Description)
        G_General_Features.Controls.Add(Me.Label35)
        G_General_Features.Controls.Add(Me.TG_Sales_Gold_Set_Labor_Per_Gram)
        G_General_Features.Controls.Add(Me.Label34)
        G_General_Features.Controls.Add(Me.TG_Transfer_Branch_Auto_Add)
        G_General_Features.Controls.Add(Me.Label32)
        G_General_Features.Controls.Add(Me.TG_TAX_Control_At_Sales_Order)
        G_General_Features.Controls.Add(Me.Label29)
        G_General_Features.Controls.Add(Me.TG_Group_Stones_Label_Certificate_By_Type_Only)
        G_General_Features.Controls.Add(Me.Label28)
        G_General_Features.Controls.Add(Me.TG_Dynamic_Print_Layouts)
        G_General_Features.Controls.Add(Me.Label27)
        G_General_Features.Controls.Add(Me.TG_Gems_Purchase_Price_Per_Carat_Only)
        G_General_Features.Controls.Add(Me.Label26)
        G_General_Features.Controls.Add(Me.TG_Group_Stones_Label_Certificate_By_Type)
        G_General_Features.Controls.Add(Me.Label25)
        G_General_Features.Controls.Add(Me.TG_Sales_Description_With_Color_Size)
        G_General_Features.Controls.Add(Me.Label24)
        G_General_Features.Controls.Add(Me.TG_Show_Weight_Gold_Sales_Invoice)
        G_General_Features.Controls.Add(Me.Label23)
        G_General_Features.Controls.Add(Me.B_Sales_Price_Per_Gram_at_Sales_Purity)
        G_General_Features.Controls.Add(Me.T_Sales_Price_Gram_Purity)
        G_General_Features.Controls.Add(Me.Label22)
        G_General_Features.Controls.Add(Me.TG_Override_Selling_Price_Per_Gram)
        G_General_Features.Controls.Add(Me.Label21)
        G_General_Features.Controls.Add(Me.B_Diamond_PO_Virtual_Cost_Percentage)
        G_General_Features.Controls.Add(Me.T_Diamond_PO_Virtual_Cost_Percentage)
        G_General_Features.Controls.Add(Me.Label19)
        G_General_Features.Controls.Add(Me.TG_Diamond_PO_Virtual_Cost)
        G_General_Features.Controls.Add(Me.Label18)
        G_General_Features.Controls.Add(Me.TG_Gold_Weight_Validation)
        G_General_Features.Controls.Add(Me.Label17)
        G_General_Features.Controls.Add(Me.TG_Invoice_Extra_Layout)
        G_General_Features.Controls.Add(Me.Label16)
        G_General_Features.Controls.Add(Me.TG_Mobile_Mandatory)
        G_General_Features.Controls.Add(Me.Label15)
        G_General_Features.Controls.Add(Me.TG_Compress_Images)
        G_General_Features.Controls.Add(Me.Label14)
        G_General_Features.Controls.Add(Me.TG_Secondary_Currency_Warehouse_Funds)
        G_General_Features.Controls.Add(Me.Label13)
        G_General_Features.Controls.Add(Me.TG_Sell_Stone_By_PC_Auto)
        G_General_Features.Controls.Add(Me.Label12)
        G_General_Features.Controls.Add(Me.TG_Gold_Purchase_To_Stock)
        G_General_Features.Controls.Add(Me.Label11)
        G_General_Features.Controls.Add(Me.TG_Sales_Report_With_Images_Checked)
        G_General_Features.Controls.Add(Me.Label9)
        G_General_Features.Controls.Add(Me.TG_PO_Skip_Gold_Calculations)
        G_General_Features.Controls.Add(Me.Label8)
        G_General_Features.Controls.Add(Me.TG_Gold_Purchase_Auto_Checked_Receipt)
        G_General_Features.Controls.Add(Me.TG_Main_Screen_Details_Search)
        G_General_Features.Controls.Add(Me.TG_Show_Diamond_PO_Weight_B)
        G_General_Features.Controls.Add(Me.TG_Customer_360)
        G_General_Features.Controls.Add(Me.TG_Replace_Description_Category)
        G_General_Features.Controls.Add(Me.Label6)
        G_General_Features.Controls.Add(Me.Label5)
        G_General_Features.Controls.Add(Me.Label4)
        G_General_Features.Controls.Add(Me.Label3)
        G_General_Features.Controls.Add(Me.Label2)
        G_General_Features.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        G_General_Features.Location = New System.Drawing.Point(13, 133)
        G_General_Features.Margin = New System.Windows.Forms.Padding(4)
        G_General_Features.MinimumSize = New System.Drawing.Size(157, 62)
        G_General_Features.Name = "G_General_Features"
        G_General_Features.Padding = New System.Windows.Forms.Padding(5, 34, 5, 6)
        G_General_Features.Size = New System.Drawing.Size(949, 1370)
        G_General_Features.TabIndex = 18689
        G_General_Features.Text = "General Features"
        '
        'TG_Client_Anniversary_List
        '
        Me.TG_Client_Anniversary_List.Checked = False
        Me.TG_Client_Anniversary_List.Location = New System.Drawing.Point(832, 1329)
        Me.TG_Client_Anniversary_List.Margin = New System.Windows.Forms.Padding(4)
        Me.TG_Client_Anniversary_List.Name = "TG_Client_Anniversary_List"
        Me.TG_Client_Anniversary_List.Size = New System.Drawing.Size(56, 25)
        Me.TG_Client_Anniversary_List.TabIndex = 19690
        '
        'Label106
        '
        Me.Label106.AutoSize = True
        Me.Label106.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label106.Location = New System.Drawing.Point(467, 1332)
        Me.Label106.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label106.Name = "Label106"
        Me.Label106.Size = New System.Drawing.Size(177, 23)
        Me.Label106.TabIndex = 19689
        Me.Label106.Text = "Client Anniversary List"
        '
        'TG_Client_Secondary_List
        '
        Me.TG_Client_Secondary_List.Checked = False
        Me.TG_Client_Secondary_List.Location = New System.Drawing.Point(373, 1329)
        Me.TG_Client_Secondary_List.Margin = New System.Windows.Forms.Padding(4)
        Me.TG_Client_Secondary_List.Name = "TG_Client_Secondary_List"
        Me.TG_Client_Secondary_List.Size = New System.Drawing.Size(56, 25)
        Me.TG_Client_Secondary_List.TabIndex = 19688
        '
        'Label104
        '
        Me.Label104.AutoSize = True
        Me.Label104.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label104.Location = New System.Drawing.Point(21, 1294)
        Me.Label104.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label104.Name = "Label104"
        Me.Label104.Size = New System.Drawing.Size(225, 23)
        Me.Label104.TabIndex = 19686
        Me.Label104.Text = "Color And Size In Quotation"
        '
        'Label105
        '
        Me.Label105.AutoSize = True
        Me.Label105.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label105.Location = New System.Drawing.Point(20, 1332)
        Me.Label105.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label105.Name = "Label105"
        Me.Label105.Size = New System.Drawing.Size(168, 23)
        Me.Label105.TabIndex = 19687
        Me.Label105.Text = "Client Secondary List"
        '
        'TG_Color_Size_Quotation
        '
        Me.TG_Color_Size_Quotation.Checked = False
        Me.TG_Color_Size_Quotation.Location = New System.Drawing.Point(373, 1292)
        Me.TG_Color_Size_Quotation.Margin = New System.Windows.Forms.Padding(4)
        Me.TG_Color_Size_Quotation.Name = "TG_Color_Size_Quotation"
        Me.TG_Color_Size_Quotation.Size = New System.Drawing.Size(56, 25)
        Me.TG_Color_Size_Quotation.TabIndex = 19685
        '
        'TG_Website_Sell_To_Source_Warehouse
        '
        Me.TG_Website_Sell_To_Source_Warehouse.Checked = False
        Me.TG_Website_Sell_To_Source_Warehouse.Location = New System.Drawing.Point(833, 1294)
        Me.TG_Website_Sell_To_Source_Warehouse.Margin = New System.Windows.Forms.Padding(4)
        Me.TG_Website_Sell_To_Source_Warehouse.Name = "TG_Website_Sell_To_Source_Warehouse"
        Me.TG_Website_Sell_To_Source_Warehouse.Size = New System.Drawing.Size(56, 25)
        Me.TG_Website_Sell_To_Source_Warehouse.TabIndex = 19684
        '
        'TG_Add_Warehouse_On_Common_Forms
        '
        Me.TG_Add_Warehouse_On_Common_Forms.Checked = False
        Me.TG_Add_Warehouse_On_Common_Forms.Location = New System.Drawing.Point(832, 1257)
        Me.TG_Add_Warehouse_On_Common_Forms.Margin = New System.Windows.Forms.Padding(4)
        Me.TG_Add_Warehouse_On_Common_Forms.Name = "TG_Add_Warehouse_On_Common_Forms"
        Me.TG_Add_Warehouse_On_Common_Forms.Size = New System.Drawing.Size(56, 25)
        Me.TG_Add_Warehouse_On_Common_Forms.TabIndex = 19682
        '
        'Label103
        '
        Me.Label103.AutoSize = True
        Me.Label103.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label103.Location = New System.Drawing.Point(465, 1294)
        Me.Label103.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label103.Name = "Label103"
        Me.Label103.Size = New System.Drawing.Size(270, 23)
        Me.Label103.TabIndex = 19683
        Me.Label103.Text = "Website Sell To Source Warehouse"
        '
        'Label102
        '
        Me.Label102.AutoSize = True
        Me.Label102.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label102.Location = New System.Drawing.Point(461, 1257)
        Me.Label102.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label102.Name = "Label102"
        Me.Label102.Size = New System.Drawing.Size(286, 23)
        Me.Label102.TabIndex = 19681
        Me.Label102.Text = "Add Warehouse On Common Forms"
        '
        'Label98
        '
        Me.Label98.AutoSize = True
        Me.Label98.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label98.Location = New System.Drawing.Point(23, 1257)
        Me.Label98.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label98.Name = "Label98"
        Me.Label98.Size = New System.Drawing.Size(174, 23)
        Me.Label98.TabIndex = 19680
        Me.Label98.Text = "Gems Sales Grid View"
        '
        'TG_Gems_Sales_Grid_View
        '
        Me.TG_Gems_Sales_Grid_View.Checked = False
        Me.TG_Gems_Sales_Grid_View.Location = New System.Drawing.Point(373, 1257)
        Me.TG_Gems_Sales_Grid_View.Margin = New System.Windows.Forms.Padding(4)
        Me.TG_Gems_Sales_Grid_View.Name = "TG_Gems_Sales_Grid_View"
        Me.TG_Gems_Sales_Grid_View.Size = New System.Drawing.Size(56, 25)
        Me.TG_Gems_Sales_Grid_View.TabIndex = 19679
        '
        'TG_Dashboard_Default_Warehouse_Auto
        '
        Me.TG_Dashboard_Default_Warehouse_Auto.Checked = False
        Me.TG_Dashboard_Default_Warehouse_Auto.Location = New System.Drawing.Point(832, 1225)
        Me.TG_Dashboard_Default_Warehouse_Auto.Margin = New System.Windows.Forms.Padding(4)
        Me.TG_Dashboard_Default_Warehouse_Auto.Name = "TG_Dashboard_Default_Warehouse_Auto"
        Me.TG_Dashboard_Default_Warehouse_Auto.Size = New System.Drawing.Size(56, 25)
        Me.TG_Dashboard_Default_Warehouse_Auto.TabIndex = 19678
        '
        'Label97
        '
        Me.Label97.AutoSize = True
        Me.Label97.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label97.Location = New System.Drawing.Point(461, 1220)
        Me.Label97.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label97.Name = "Label97"
        Me.Label97.Size = New System.Drawing.Size(285, 23)
        Me.Label97.TabIndex = 19677
        Me.Label97.Text = "Dashboard Default Warehouse Auto"
        '
        'Label92
        '
        Me.Label92.AutoSize = True
        Me.Label92.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label92.Location = New System.Drawing.Point(24, 1225)
        Me.Label92.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(135, 23)
        Me.Label92.TabIndex = 19676
        Me.Label92.Text = "Print RV / PV A4"
        '
        'B_Gold_Ounce_Buying_Downlift
        '
        Me.B_Gold_Ounce_Buying_Downlift.BackColor = System.Drawing.Color.Gray
        Me.B_Gold_Ounce_Buying_Downlift.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Gold_Ounce_Buying_Downlift.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.B_Gold_Ounce_Buying_Downlift.FlatAppearance.BorderSize = 0
        Me.B_Gold_Ounce_Buying_Downlift.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Gold_Ounce_Buying_Downlift.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.B_Gold_Ounce_Buying_Downlift.ForeColor = System.Drawing.Color.White
        Me.B_Gold_Ounce_Buying_Downlift.Location = New System.Drawing.Point(809, 1188)
        Me.B_Gold_Ounce_Buying_Downlift.Margin = New System.Windows.Forms.Padding(4)
        Me.B_Gold_Ounce_Buying_Downlift.Name = "B_Gold_Ounce_Buying_Downlift"
        Me.B_Gold_Ounce_Buying_Downlift.Size = New System.Drawing.Size(91, 34)
        Me.B_Gold_Ounce_Buying_Downlift.TabIndex = 19674
        Me.B_Gold_Ounce_Buying_Downlift.Text = "UPDATE"
        Me.B_Gold_Ounce_Buying_Downlift.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.B_Gold_Ounce_Buying_Downlift.UseCompatibleTextRendering = True
        Me.B_Gold_Ounce_Buying_Downlift.UseVisualStyleBackColor = True
        '
        'TG_Print_RV_A4
        '
        Me.TG_Print_RV_A4.Checked = False
        Me.TG_Print_RV_A4.Location = New System.Drawing.Point(373, 1225)
        Me.TG_Print_RV_A4.Margin = New System.Windows.Forms.Padding(4)
        Me.TG_Print_RV_A4.Name = "TG_Print_RV_A4"
        Me.TG_Print_RV_A4.Size = New System.Drawing.Size(56, 25)
        Me.TG_Print_RV_A4.TabIndex = 19675
        '
        'T_Gold_Ounce_Buying_Downlift
        '
        Me.T_Gold_Ounce_Buying_Downlift.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Gold_Ounce_Buying_Downlift.Location = New System.Drawing.Point(721, 1186)
        Me.T_Gold_Ounce_Buying_Downlift.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Gold_Ounce_Buying_Downlift.Name = "T_Gold_Ounce_Buying_Downlift"
        Me.T_Gold_Ounce_Buying_Downlift.Size = New System.Drawing.Size(69, 27)
        Me.T_Gold_Ounce_Buying_Downlift.TabIndex = 19673
        '
        'Label90
        '
        Me.Label90.AutoSize = True
        Me.Label90.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label90.Location = New System.Drawing.Point(464, 1180)
        Me.Label90.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(218, 23)
        Me.Label90.TabIndex = 19672
        Me.Label90.Text = "Gold Gram Buying Downlift"
        '
        'B_Gold_Ounce_Selling_Uplift
        '
        Me.B_Gold_Ounce_Selling_Uplift.BackColor = System.Drawing.Color.Gray
        Me.B_Gold_Ounce_Selling_Uplift.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Gold_Ounce_Selling_Uplift.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.B_Gold_Ounce_Selling_Uplift.FlatAppearance.BorderSize = 0
        Me.B_Gold_Ounce_Selling_Uplift.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Gold_Ounce_Selling_Uplift.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.B_Gold_Ounce_Selling_Uplift.ForeColor = System.Drawing.Color.White
        Me.B_Gold_Ounce_Selling_Uplift.Location = New System.Drawing.Point(809, 1138)
        Me.B_Gold_Ounce_Selling_Uplift.Margin = New System.Windows.Forms.Padding(4)
        Me.B_Gold_Ounce_Selling_Uplift.Name = "B_Gold_Ounce_Selling_Uplift"
        Me.B_Gold_Ounce_Selling_Uplift.Size = New System.Drawing.Size(91, 34)
        Me.B_Gold_Ounce_Selling_Uplift.TabIndex = 19671
        Me.B_Gold_Ounce_Selling_Uplift.Text = "UPDATE"
        Me.B_Gold_Ounce_Selling_Uplift.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.B_Gold_Ounce_Selling_Uplift.UseCompatibleTextRendering = True
        Me.B_Gold_Ounce_Selling_Uplift.UseVisualStyleBackColor = True
        '
        'T_Gold_Ounce_Selling_Uplift
        '
        Me.T_Gold_Ounce_Selling_Uplift.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Gold_Ounce_Selling_Uplift.Location = New System.Drawing.Point(720, 1145)
        Me.T_Gold_Ounce_Selling_Uplift.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Gold_Ounce_Selling_Uplift.Name = "T_Gold_Ounce_Selling_Uplift"
        Me.T_Gold_Ounce_Selling_Uplift.Size = New System.Drawing.Size(67, 27)
        Me.T_Gold_Ounce_Selling_Uplift.TabIndex = 19670
        '
        'Label91
        '
        Me.Label91.AutoSize = True
        Me.Label91.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label91.Location = New System.Drawing.Point(465, 1147)
        Me.Label91.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(194, 23)
        Me.Label91.TabIndex = 19669
        Me.Label91.Text = "Gold Gram Selling Uplift"
        '
        'B_Gold_Ounce_Downlift
        '
        Me.B_Gold_Ounce_Downlift.BackColor = System.Drawing.Color.Gray
        Me.B_Gold_Ounce_Downlift.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Gold_Ounce_Downlift.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.B_Gold_Ounce_Downlift.FlatAppearance.BorderSize = 0
        Me.B_Gold_Ounce_Downlift.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Gold_Ounce_Downlift.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.B_Gold_Ounce_Downlift.ForeColor = System.Drawing.Color.White
        Me.B_Gold_Ounce_Downlift.Location = New System.Drawing.Point(327, 1188)
        Me.B_Gold_Ounce_Downlift.Margin = New System.Windows.Forms.Padding(4)
        Me.B_Gold_Ounce_Downlift.Name = "B_Gold_Ounce_Downlift"
        Me.B_Gold_Ounce_Downlift.Size = New System.Drawing.Size(91, 28)
        Me.B_Gold_Ounce_Downlift.TabIndex = 19668
        Me.B_Gold_Ounce_Downlift.Text = "UPDATE"
        Me.B_Gold_Ounce_Downlift.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.B_Gold_Ounce_Downlift.UseCompatibleTextRendering = True
        Me.B_Gold_Ounce_Downlift.UseVisualStyleBackColor = True
        '
        'T_Gold_Ounce_Downlift
        '
        Me.T_Gold_Ounce_Downlift.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Gold_Ounce_Downlift.Location = New System.Drawing.Point(221, 1190)
        Me.T_Gold_Ounce_Downlift.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Gold_Ounce_Downlift.Name = "T_Gold_Ounce_Downlift"
        Me.T_Gold_Ounce_Downlift.Size = New System.Drawing.Size(69, 27)
        Me.T_Gold_Ounce_Downlift.TabIndex = 19667
        '
        'Label178
        '
        Me.Label178.AutoSize = True
        Me.Label178.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label178.Location = New System.Drawing.Point(20, 1189)
        Me.Label178.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label178.Name = "Label178"
        Me.Label178.Size = New System.Drawing.Size(169, 23)
        Me.Label178.TabIndex = 19666
        Me.Label178.Text = "Gold Ounce Downlift"
        '
        'B_Gold_Ounce_Uplift
        '
        Me.B_Gold_Ounce_Uplift.BackColor = System.Drawing.Color.Gray
        Me.B_Gold_Ounce_Uplift.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Gold_Ounce_Uplift.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.B_Gold_Ounce_Uplift.FlatAppearance.BorderSize = 0
        Me.B_Gold_Ounce_Uplift.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Gold_Ounce_Uplift.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.B_Gold_Ounce_Uplift.ForeColor = System.Drawing.Color.White
        Me.B_Gold_Ounce_Uplift.Location = New System.Drawing.Point(327, 1154)
        Me.B_Gold_Ounce_Uplift.Margin = New System.Windows.Forms.Padding(4)
        Me.B_Gold_Ounce_Uplift.Name = "B_Gold_Ounce_Uplift"
        Me.B_Gold_Ounce_Uplift.Size = New System.Drawing.Size(91, 28)
        Me.B_Gold_Ounce_Uplift.TabIndex = 19665
        Me.B_Gold_Ounce_Uplift.Text = "UPDATE"
        Me.B_Gold_Ounce_Uplift.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.B_Gold_Ounce_Uplift.UseCompatibleTextRendering = True
        Me.B_Gold_Ounce_Uplift.UseVisualStyleBackColor = True
        '
        'T_Gold_Ounce_Uplift
        '
        Me.T_Gold_Ounce_Uplift.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Gold_Ounce_Uplift.Location = New System.Drawing.Point(221, 1159)
        Me.T_Gold_Ounce_Uplift.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Gold_Ounce_Uplift.Name = "T_Gold_Ounce_Uplift"
        Me.T_Gold_Ounce_Uplift.Size = New System.Drawing.Size(67, 27)
        Me.T_Gold_Ounce_Uplift.TabIndex = 19664
        '
        'Label177
        '
        Me.Label177.AutoSize = True
        Me.Label177.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label177.Location = New System.Drawing.Point(20, 1159)
        Me.Label177.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label177.Name = "Label177"
        Me.Label177.Size = New System.Drawing.Size(147, 23)
        Me.Label177.TabIndex = 19663
        Me.Label177.Text = "Gold Ounce Uplift"
        '
        'Label89
        '
        Me.Label89.AutoSize = True
        Me.Label89.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label89.Location = New System.Drawing.Point(19, 1113)
        Me.Label89.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(309, 23)
        Me.Label89.TabIndex = 19662
        Me.Label89.Text = "Inventory Validation Skip Scanned Item"
        '
        'TG_Inventory_Validation_Skip_Scanned_Item
        '
        Me.TG_Inventory_Validation_Skip_Scanned_Item.Checked = False
        Me.TG_Inventory_Validation_Skip_Scanned_Item.Location = New System.Drawing.Point(373, 1113)
        Me.TG_Inventory_Validation_Skip_Scanned_Item.Margin = New System.Windows.Forms.Padding(4)
        Me.TG_Inventory_Validation_Skip_Scanned_Item.Name = "TG_Inventory_Validation_Skip_Scanned_Item"
        Me.TG_Inventory_Validation_Skip_Scanned_Item.Size = New System.Drawing.Size(56, 25)
        Me.TG_Inventory_Validation_Skip_Scanned_Item.TabIndex = 19661
        '
        'TG_Show_Warehouse_Accounts
        '
        Me.TG_Show_Warehouse_Accounts.Checked = False
        Me.TG_Show_Warehouse_Accounts.Location = New System.Drawing.Point(829, 165)
        Me.TG_Show_Warehouse_Accounts.Margin = New System.Windows.Forms.Padding(4)
        Me.TG_Show_Warehouse_Accounts.Name = "TG_Show_Warehouse_Accounts"
        Me.TG_Show_Warehouse_Accounts.Size = New System.Drawing.Size(56, 25)
        Me.TG_Show_Warehouse_Accounts.TabIndex = 19660
        '
        'Label88
        '
        Me.Label88.AutoSize = True
        Me.Label88.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label88.Location = New System.Drawing.Point(461, 167)
        Me.Label88.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(216, 23)
        Me.Label88.TabIndex = 19659
        Me.Label88.Text = "Show Warehouse Accounts"
        '
        'Label87
        '
        Me.Label87.AutoSize = True
        Me.Label87.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label87.Location = New System.Drawing.Point(19, 1078)
        Me.Label87.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(157, 23)
        Me.Label87.TabIndex = 19658
        Me.Label87.Text = "Sales Loyalty Points"
        '
        'TG_Loyalty_Points
        '
        Me.TG_Loyalty_Points.Checked = False
        Me.TG_Loyalty_Points.Location = New System.Drawing.Point(373, 1077)
        Me.TG_Loyalty_Points.Margin = New System.Windows.Forms.Padding(4)
        Me.TG_Loyalty_Points.Name = "TG_Loyalty_Points"
        Me.TG_Loyalty_Points.Size = New System.Drawing.Size(56, 25)
        Me.TG_Loyalty_Points.TabIndex = 19657
        '
        'Label85
        '
        Me.Label85.AutoSize = True
        Me.Label85.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label85.Location = New System.Drawing.Point(463, 1095)
        Me.Label85.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(186, 23)
        Me.Label85.TabIndex = 19656
        Me.Label85.Text = "Item Group Mandatory"
        '
        'TG_Item_Group_Mandatory
        '
        Me.TG_Item_Group_Mandatory.Checked = False
        Me.TG_Item_Group_Mandatory.Location = New System.Drawing.Point(829, 1095)
        Me.TG_Item_Group_Mandatory.Margin = New System.Windows.Forms.Padding(4)
        Me.TG_Item_Group_Mandatory.Name = "TG_Item_Group_Mandatory"
        Me.TG_Item_Group_Mandatory.Size = New System.Drawing.Size(56, 25)
        Me.TG_Item_Group_Mandatory.TabIndex = 19655
        '
        'Label84
        '
        Me.Label84.AutoSize = True
        Me.Label84.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label84.Location = New System.Drawing.Point(19, 1045)
        Me.Label84.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(213, 23)
        Me.Label84.TabIndex = 18840
        Me.Label84.Text = "Production Convert To 995"
        '
        'Label83
        '
        Me.Label83.AutoSize = True
        Me.Label83.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label83.Location = New System.Drawing.Point(463, 1062)
        Me.Label83.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(237, 23)
        Me.Label83.TabIndex = 18842
        Me.Label83.Text = "Show Gold Details Data Sheet"
        '
        'TG_ProdMod2Convert995
        '
        Me.TG_ProdMod2Convert995.Checked = False
        Me.TG_ProdMod2Convert995.Location = New System.Drawing.Point(373, 1042)
        Me.TG_ProdMod2Convert995.Margin = New System.Windows.Forms.Padding(4)
        Me.TG_ProdMod2Convert995.Name = "TG_ProdMod2Convert995"
        Me.TG_ProdMod2Convert995.Size = New System.Drawing.Size(56, 25)
        Me.TG_ProdMod2Convert995.TabIndex = 18839
        '
        'TG_Show_Gold_Details_Data_Sheet
        '
        Me.TG_Show_Gold_Details_Data_Sheet.Checked = False
        Me.TG_Show_Gold_Details_Data_Sheet.Location = New System.Drawing.Point(829, 1062)
        Me.TG_Show_Gold_Details_Data_Sheet.Margin = New System.Windows.Forms.Padding(4)
        Me.TG_Show_Gold_Details_Data_Sheet.Name = "TG_Show_Gold_Details_Data_Sheet"
        Me.TG_Show_Gold_Details_Data_Sheet.Size = New System.Drawing.Size(56, 25)
        Me.TG_Show_Gold_Details_Data_Sheet.TabIndex = 18841
        '
        'Label82
        '
        Me.Label82.AutoSize = True
        Me.Label82.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label82.Location = New System.Drawing.Point(465, 1033)
        Me.Label82.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(131, 23)
        Me.Label82.TabIndex = 18840
        Me.Label82.Text = "Unique External"
        '
        'TG_Unique_External
        '
        Me.TG_Unique_External.Checked = False
        Me.TG_Unique_External.Location = New System.Drawing.Point(829, 1033)
        Me.TG_Unique_External.Margin = New System.Windows.Forms.Padding(4)
        Me.TG_Unique_External.Name = "TG_Unique_External"
        Me.TG_Unique_External.Size = New System.Drawing.Size(56, 25)
        Me.TG_Unique_External.TabIndex = 18839
        '
        'Label81
        '
        Me.Label81.AutoSize = True
        Me.Label81.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label81.Location = New System.Drawing.Point(19, 1017)
        Me.Label81.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(109, 23)
        Me.Label81.TabIndex = 18838
        Me.Label81.Text = "Sales Popups"
        '
        'TG_Sales_Popups
        '
        Me.TG_Sales_Popups.Checked = False
        Me.TG_Sales_Popups.Location = New System.Drawing.Point(373, 1015)
        Me.TG_Sales_Popups.Margin = New System.Windows.Forms.Padding(4)
        Me.TG_Sales_Popups.Name = "TG_Sales_Popups"
        Me.TG_Sales_Popups.Size = New System.Drawing.Size(56, 25)
        Me.TG_Sales_Popups.TabIndex = 18837
        '
        'Label80
        '
        Me.Label80.AutoSize = True
        Me.Label80.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label80.Location = New System.Drawing.Point(17, 987)
        Me.Label80.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(264, 23)
        Me.Label80.TabIndex = 18836
        Me.Label80.Text = "Inventory Add - Keep Fields Filled"
        '
        'TG_Inventory_Add_Keep_Stock_Type
        '
        Me.TG_Inventory_Add_Keep_Stock_Type.Checked = False
        Me.TG_Inventory_Add_Keep_Stock_Type.Location = New System.Drawing.Point(373, 985)
        Me.TG_Inventory_Add_Keep_Stock_Type.Margin = New System.Windows.Forms.Padding(4)
        Me.TG_Inventory_Add_Keep_Stock_Type.Name = "TG_Inventory_Add_Keep_Stock_Type"
        Me.TG_Inventory_Add_Keep_Stock_Type.Size = New System.Drawing.Size(56, 25)
        Me.TG_Inventory_Add_Keep_Stock_Type.TabIndex = 18835
        '
        'Label79
        '
        Me.Label79.AutoSize = True
        Me.Label79.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label79.Location = New System.Drawing.Point(19, 956)
        Me.Label79.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(213, 23)
        Me.Label79.TabIndex = 18834
        Me.Label79.Text = "Gems PO Disable Discount"
        '
        'TG_Gems_PO_Disable_Discount
        '
        Me.TG_Gems_PO_Disable_Discount.Checked = False
        Me.TG_Gems_PO_Disable_Discount.Location = New System.Drawing.Point(373, 954)
        Me.TG_Gems_PO_Disable_Discount.Margin = New System.Windows.Forms.Padding(4)
        Me.TG_Gems_PO_Disable_Discount.Name = "TG_Gems_PO_Disable_Discount"
        Me.TG_Gems_PO_Disable_Discount.Size = New System.Drawing.Size(56, 25)
        Me.TG_Gems_PO_Disable_Discount.TabIndex = 18833
        '
        'Label78
        '
        Me.Label78.AutoSize = True
        Me.Label78.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label78.Location = New System.Drawing.Point(19, 923)
        Me.Label78.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(193, 23)
        Me.Label78.TabIndex = 18831
        Me.Label78.Text = "Sales Source Mandatory"
        '
        'TG_Sales_Source_Mandatory
        '
        Me.TG_Sales_Source_Mandatory.Checked = False
        Me.TG_Sales_Source_Mandatory.Location = New System.Drawing.Point(373, 921)
        Me.TG_Sales_Source_Mandatory.Margin = New System.Windows.Forms.Padding(4)
        Me.TG_Sales_Source_Mandatory.Name = "TG_Sales_Source_Mandatory"
        Me.TG_Sales_Source_Mandatory.Size = New System.Drawing.Size(56, 25)
        Me.TG_Sales_Source_Mandatory.TabIndex = 18830
        '
        'B_Barcode_Print_Stone_Details_Order_By
        '
        Me.B_Barcode_Print_Stone_Details_Order_By.BackColor = System.Drawing.Color.Gray
        Me.B_Barcode_Print_Stone_Details_Order_By.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Barcode_Print_Stone_Details_Order_By.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.B_Barcode_Print_Stone_Details_Order_By.FlatAppearance.BorderSize = 0
        Me.B_Barcode_Print_Stone_Details_Order_By.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Barcode_Print_Stone_Details_Order_By.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.B_Barcode_Print_Stone_Details_Order_By.ForeColor = System.Drawing.Color.White
        Me.B_Barcode_Print_Stone_Details_Order_By.Location = New System.Drawing.Point(731, 987)
        Me.B_Barcode_Print_Stone_Details_Order_By.Margin = New System.Windows.Forms.Padding(4)
        Me.B_Barcode_Print_Stone_Details_Order_By.Name = "B_Barcode_Print_Stone_Details_Order_By"
        Me.B_Barcode_Print_Stone_Details_Order_By.Size = New System.Drawing.Size(211, 46)
        Me.B_Barcode_Print_Stone_Details_Order_By.TabIndex = 18829
        Me.B_Barcode_Print_Stone_Details_Order_By.Text = "Barcode Print Stone Details Order By"
        Me.B_Barcode_Print_Stone_Details_Order_By.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.B_Barcode_Print_Stone_Details_Order_By.UseCompatibleTextRendering = True
        Me.B_Barcode_Print_Stone_Details_Order_By.UseVisualStyleBackColor = True
        '
        'T_Barcode_Print_Stone_Details_Order_By
        '
        Me.T_Barcode_Print_Stone_Details_Order_By.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Barcode_Print_Stone_Details_Order_By.Location = New System.Drawing.Point(467, 999)
        Me.T_Barcode_Print_Stone_Details_Order_By.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Barcode_Print_Stone_Details_Order_By.Name = "T_Barcode_Print_Stone_Details_Order_By"
        Me.T_Barcode_Print_Stone_Details_Order_By.Size = New System.Drawing.Size(243, 27)
        Me.T_Barcode_Print_Stone_Details_Order_By.TabIndex = 18828
        '
        'TG_Barcode_Print_Cut_Prefix
        '
        Me.TG_Barcode_Print_Cut_Prefix.Checked = False
        Me.TG_Barcode_Print_Cut_Prefix.Location = New System.Drawing.Point(832, 944)
        Me.TG_Barcode_Print_Cut_Prefix.Margin = New System.Windows.Forms.Padding(4)
        Me.TG_Barcode_Print_Cut_Prefix.Name = "TG_Barcode_Print_Cut_Prefix"
        Me.TG_Barcode_Print_Cut_Prefix.Size = New System.Drawing.Size(56, 25)
        Me.TG_Barcode_Print_Cut_Prefix.TabIndex = 18827
        '
        'Label77
        '
        Me.Label77.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label77.Location = New System.Drawing.Point(465, 944)
        Me.Label77.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(359, 25)
        Me.Label77.TabIndex = 18826
        Me.Label77.Text = "Barcode Print Cut Prefix"
        '
        'Label76
        '
        Me.Label76.AutoSize = True
        Me.Label76.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label76.Location = New System.Drawing.Point(17, 885)
        Me.Label76.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(300, 23)
        Me.Label76.TabIndex = 18825
        Me.Label76.Text = "Gems Maintenance Automatic Rapnet"
        '
        'TG_Gems_Maintenance_Automatic_Rapnet
        '
        Me.TG_Gems_Maintenance_Automatic_Rapnet.Checked = False
        Me.TG_Gems_Maintenance_Automatic_Rapnet.Location = New System.Drawing.Point(373, 882)
        Me.TG_Gems_Maintenance_Automatic_Rapnet.Margin = New System.Windows.Forms.Padding(4)
        Me.TG_Gems_Maintenance_Automatic_Rapnet.Name = "TG_Gems_Maintenance_Automatic_Rapnet"
        Me.TG_Gems_Maintenance_Automatic_Rapnet.Size = New System.Drawing.Size(56, 25)
        Me.TG_Gems_Maintenance_Automatic_Rapnet.TabIndex = 18824
        '
        'Label75
        '
        Me.Label75.AutoSize = True
        Me.Label75.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label75.Location = New System.Drawing.Point(17, 850)
        Me.Label75.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(219, 23)
        Me.Label75.TabIndex = 18823
        Me.Label75.Text = "WholeSale Receipt Voucher"
        '
        'TG_WholeSale_Rv
        '
        Me.TG_WholeSale_Rv.Checked = False
        Me.TG_WholeSale_Rv.Location = New System.Drawing.Point(373, 848)
        Me.TG_WholeSale_Rv.Margin = New System.Windows.Forms.Padding(4)
        Me.TG_WholeSale_Rv.Name = "TG_WholeSale_Rv"
        Me.TG_WholeSale_Rv.Size = New System.Drawing.Size(56, 25)
        Me.TG_WholeSale_Rv.TabIndex = 18822
        '
        'TG_Link_Supplier_Client
        '
        Me.TG_Link_Supplier_Client.Checked = False
        Me.TG_Link_Supplier_Client.Location = New System.Drawing.Point(832, 903)
        Me.TG_Link_Supplier_Client.Margin = New System.Windows.Forms.Padding(4)
        Me.TG_Link_Supplier_Client.Name = "TG_Link_Supplier_Client"
        Me.TG_Link_Supplier_Client.Size = New System.Drawing.Size(56, 25)
        Me.TG_Link_Supplier_Client.TabIndex = 18821
        '
        'Label72
        '
        Me.Label72.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label72.Location = New System.Drawing.Point(465, 903)
        Me.Label72.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(359, 25)
        Me.Label72.TabIndex = 18820
        Me.Label72.Text = "Link Supplier to Client Accounts"
        '
        'B_Diamond_PO_Margin_Profit_Default
        '
        Me.B_Diamond_PO_Margin_Profit_Default.BackColor = System.Drawing.Color.Gray
        Me.B_Diamond_PO_Margin_Profit_Default.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Diamond_PO_Margin_Profit_Default.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.B_Diamond_PO_Margin_Profit_Default.FlatAppearance.BorderSize = 0
        Me.B_Diamond_PO_Margin_Profit_Default.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Diamond_PO_Margin_Profit_Default.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.B_Diamond_PO_Margin_Profit_Default.ForeColor = System.Drawing.Color.White
        Me.B_Diamond_PO_Margin_Profit_Default.Location = New System.Drawing.Point(809, 436)
        Me.B_Diamond_PO_Margin_Profit_Default.Margin = New System.Windows.Forms.Padding(4)
        Me.B_Diamond_PO_Margin_Profit_Default.Name = "B_Diamond_PO_Margin_Profit_Default"
        Me.B_Diamond_PO_Margin_Profit_Default.Size = New System.Drawing.Size(91, 34)
        Me.B_Diamond_PO_Margin_Profit_Default.TabIndex = 18819
        Me.B_Diamond_PO_Margin_Profit_Default.Text = "UPDATE"
        Me.B_Diamond_PO_Margin_Profit_Default.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.B_Diamond_PO_Margin_Profit_Default.UseCompatibleTextRendering = True
        Me.B_Diamond_PO_Margin_Profit_Default.UseVisualStyleBackColor = True
        '
        'T_Diamond_PO_Margin_Profit_Default
        '
        Me.T_Diamond_PO_Margin_Profit_Default.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Diamond_PO_Margin_Profit_Default.Location = New System.Drawing.Point(709, 441)
        Me.T_Diamond_PO_Margin_Profit_Default.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Diamond_PO_Margin_Profit_Default.Name = "T_Diamond_PO_Margin_Profit_Default"
        Me.T_Diamond_PO_Margin_Profit_Default.Size = New System.Drawing.Size(78, 27)
        Me.T_Diamond_PO_Margin_Profit_Default.TabIndex = 18818
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label62.Location = New System.Drawing.Point(464, 446)
        Me.Label62.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(214, 23)
        Me.Label62.TabIndex = 18817
        Me.Label62.Text = "Diamond PO Margin % Inc"
        '
        'TG_Warehouse_Funds_View
        '
        Me.TG_Warehouse_Funds_View.Checked = False
        Me.TG_Warehouse_Funds_View.Location = New System.Drawing.Point(829, 126)
        Me.TG_Warehouse_Funds_View.Margin = New System.Windows.Forms.Padding(4)
        Me.TG_Warehouse_Funds_View.Name = "TG_Warehouse_Funds_View"
        Me.TG_Warehouse_Funds_View.Size = New System.Drawing.Size(56, 25)
        Me.TG_Warehouse_Funds_View.TabIndex = 18816
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label61.Location = New System.Drawing.Point(463, 128)
        Me.Label61.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(295, 23)
        Me.Label61.TabIndex = 18815
        Me.Label61.Text = "Warehouse Funds View (Setup Funds)"
        '
        'TG_LookUp_Suppliers_Show_Balances
        '
        Me.TG_LookUp_Suppliers_Show_Balances.Checked = False
        Me.TG_LookUp_Suppliers_Show_Balances.Location = New System.Drawing.Point(832, 865)
        Me.TG_LookUp_Suppliers_Show_Balances.Margin = New System.Windows.Forms.Padding(4)
        Me.TG_LookUp_Suppliers_Show_Balances.Name = "TG_LookUp_Suppliers_Show_Balances"
        Me.TG_LookUp_Suppliers_Show_Balances.Size = New System.Drawing.Size(56, 25)
        Me.TG_LookUp_Suppliers_Show_Balances.TabIndex = 18814
        '
        'Label60
        '
        Me.Label60.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label60.Location = New System.Drawing.Point(465, 865)
        Me.Label60.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(359, 25)
        Me.Label60.TabIndex = 18813
        Me.Label60.Text = "Look Up Suppliers Show Balances"
        '
        'TG_Apply_Grouping_On_Apprisal
        '
        Me.TG_Apply_Grouping_On_Apprisal.Checked = False
        Me.TG_Apply_Grouping_On_Apprisal.Location = New System.Drawing.Point(829, 657)
        Me.TG_Apply_Grouping_On_Apprisal.Margin = New System.Windows.Forms.Padding(4)
        Me.TG_Apply_Grouping_On_Apprisal.Name = "TG_Apply_Grouping_On_Apprisal"
        Me.TG_Apply_Grouping_On_Apprisal.Size = New System.Drawing.Size(56, 25)
        Me.TG_Apply_Grouping_On_Apprisal.TabIndex = 18812
        '
        'Label55
        '
        Me.Label55.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label55.Location = New System.Drawing.Point(464, 657)
        Me.Label55.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(359, 36)
        Me.Label55.TabIndex = 18811
        Me.Label55.Text = "Apply Grouping on Appraisal"
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label54.Location = New System.Drawing.Point(15, 689)
        Me.Label54.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(290, 23)
        Me.Label54.TabIndex = 18810
        Me.Label54.Text = "Diamond PO Stone Details Auto Add"
        '
        'TG_Diamond_PO_Stone_Details_Auto_Add
        '
        Me.TG_Diamond_PO_Stone_Details_Auto_Add.Checked = False
        Me.TG_Diamond_PO_Stone_Details_Auto_Add.Location = New System.Drawing.Point(373, 687)
        Me.TG_Diamond_PO_Stone_Details_Auto_Add.Margin = New System.Windows.Forms.Padding(4)
        Me.TG_Diamond_PO_Stone_Details_Auto_Add.Name = "TG_Diamond_PO_Stone_Details_Auto_Add"
        Me.TG_Diamond_PO_Stone_Details_Auto_Add.Size = New System.Drawing.Size(56, 25)
        Me.TG_Diamond_PO_Stone_Details_Auto_Add.TabIndex = 18809
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label53.Location = New System.Drawing.Point(17, 817)
        Me.Label53.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(343, 23)
        Me.Label53.TabIndex = 18808
        Me.Label53.Text = "Skip Sales Margin Profit Money Selling Price"
        '
        'TG_Skip_Sales_Margin_Profit_Money_Selling_Price
        '
        Me.TG_Skip_Sales_Margin_Profit_Money_Selling_Price.Checked = False
        Me.TG_Skip_Sales_Margin_Profit_Money_Selling_Price.Location = New System.Drawing.Point(373, 815)
        Me.TG_Skip_Sales_Margin_Profit_Money_Selling_Price.Margin = New System.Windows.Forms.Padding(4)
        Me.TG_Skip_Sales_Margin_Profit_Money_Selling_Price.Name = "TG_Skip_Sales_Margin_Profit_Money_Selling_Price"
        Me.TG_Skip_Sales_Margin_Profit_Money_Selling_Price.Size = New System.Drawing.Size(56, 25)
        Me.TG_Skip_Sales_Margin_Profit_Money_Selling_Price.TabIndex = 18807
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Enabled = False
        Me.Label52.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label52.Location = New System.Drawing.Point(17, 785)
        Me.Label52.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(181, 23)
        Me.Label52.TabIndex = 18806
        Me.Label52.Text = "Push Items To Website"
        '
        'TG_Push_Item_To_Website
        '
        Me.TG_Push_Item_To_Website.Checked = False
        Me.TG_Push_Item_To_Website.Enabled = False
        Me.TG_Push_Item_To_Website.Location = New System.Drawing.Point(373, 783)
        Me.TG_Push_Item_To_Website.Margin = New System.Windows.Forms.Padding(4)
        Me.TG_Push_Item_To_Website.Name = "TG_Push_Item_To_Website"
        Me.TG_Push_Item_To_Website.Size = New System.Drawing.Size(56, 25)
        Me.TG_Push_Item_To_Website.TabIndex = 18805
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label51.Location = New System.Drawing.Point(17, 753)
        Me.Label51.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(248, 23)
        Me.Label51.TabIndex = 18804
        Me.Label51.Text = "Sales Discount On Total Invoice"
        '
        'TG_Sales_Discount_On_Total
        '
        Me.TG_Sales_Discount_On_Total.Checked = False
        Me.TG_Sales_Discount_On_Total.Location = New System.Drawing.Point(373, 751)
        Me.TG_Sales_Discount_On_Total.Margin = New System.Windows.Forms.Padding(4)
        Me.TG_Sales_Discount_On_Total.Name = "TG_Sales_Discount_On_Total"
        Me.TG_Sales_Discount_On_Total.Size = New System.Drawing.Size(56, 25)
        Me.TG_Sales_Discount_On_Total.TabIndex = 18803
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label50.Location = New System.Drawing.Point(15, 721)
        Me.Label50.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(296, 23)
        Me.Label50.TabIndex = 18802
        Me.Label50.Text = "Cash Payments For Non Zero Balance"
        '
        'TG_Cash_Payment_Non_Zero_Balance
        '
        Me.TG_Cash_Payment_Non_Zero_Balance.Checked = False
        Me.TG_Cash_Payment_Non_Zero_Balance.Location = New System.Drawing.Point(373, 719)
        Me.TG_Cash_Payment_Non_Zero_Balance.Margin = New System.Windows.Forms.Padding(4)
        Me.TG_Cash_Payment_Non_Zero_Balance.Name = "TG_Cash_Payment_Non_Zero_Balance"
        Me.TG_Cash_Payment_Non_Zero_Balance.Size = New System.Drawing.Size(56, 25)
        Me.TG_Cash_Payment_Non_Zero_Balance.TabIndex = 18801
        '
        'TG_LAYAWAY_MANAGEMENT
        '
        Me.TG_LAYAWAY_MANAGEMENT.Checked = False
        Me.TG_LAYAWAY_MANAGEMENT.Location = New System.Drawing.Point(832, 832)
        Me.TG_LAYAWAY_MANAGEMENT.Margin = New System.Windows.Forms.Padding(4)
        Me.TG_LAYAWAY_MANAGEMENT.Name = "TG_LAYAWAY_MANAGEMENT"
        Me.TG_LAYAWAY_MANAGEMENT.Size = New System.Drawing.Size(56, 25)
        Me.TG_LAYAWAY_MANAGEMENT.TabIndex = 18800
        '
        'Label44
        '
        Me.Label44.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.Location = New System.Drawing.Point(465, 832)
        Me.Label44.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(359, 25)
        Me.Label44.TabIndex = 18799
        Me.Label44.Text = "Layaway Management"
        '
        'TG_Weight_Before_Production_Loss_Control
        '
        Me.TG_Weight_Before_Production_Loss_Control.Checked = False
        Me.TG_Weight_Before_Production_Loss_Control.Location = New System.Drawing.Point(832, 795)
        Me.TG_Weight_Before_Production_Loss_Control.Margin = New System.Windows.Forms.Padding(4)
        Me.TG_Weight_Before_Production_Loss_Control.Name = "TG_Weight_Before_Production_Loss_Control"
        Me.TG_Weight_Before_Production_Loss_Control.Size = New System.Drawing.Size(56, 25)
        Me.TG_Weight_Before_Production_Loss_Control.TabIndex = 18798
        '
        'Label43
        '
        Me.Label43.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.Location = New System.Drawing.Point(465, 795)
        Me.Label43.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(359, 25)
        Me.Label43.TabIndex = 18797
        Me.Label43.Text = "Inventory Weight Before Production Loss Control"
        '
        'TG_Group_Stones_By_Name
        '
        Me.TG_Group_Stones_By_Name.Checked = False
        Me.TG_Group_Stones_By_Name.Location = New System.Drawing.Point(829, 623)
        Me.TG_Group_Stones_By_Name.Margin = New System.Windows.Forms.Padding(4)
        Me.TG_Group_Stones_By_Name.Name = "TG_Group_Stones_By_Name"
        Me.TG_Group_Stones_By_Name.Size = New System.Drawing.Size(56, 25)
        Me.TG_Group_Stones_By_Name.TabIndex = 18796
        '
        'Label42
        '
        Me.Label42.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.Location = New System.Drawing.Point(461, 624)
        Me.Label42.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(359, 36)
        Me.Label42.TabIndex = 18795
        Me.Label42.Text = "Group Stones By Stone Name"
        '
        'TG_Diamond_PO_Stone_Details_Cost_Control_Default
        '
        Me.TG_Diamond_PO_Stone_Details_Cost_Control_Default.Checked = False
        Me.TG_Diamond_PO_Stone_Details_Cost_Control_Default.Location = New System.Drawing.Point(373, 655)
        Me.TG_Diamond_PO_Stone_Details_Cost_Control_Default.Margin = New System.Windows.Forms.Padding(4)
        Me.TG_Diamond_PO_Stone_Details_Cost_Control_Default.Name = "TG_Diamond_PO_Stone_Details_Cost_Control_Default"
        Me.TG_Diamond_PO_Stone_Details_Cost_Control_Default.Size = New System.Drawing.Size(56, 25)
        Me.TG_Diamond_PO_Stone_Details_Cost_Control_Default.TabIndex = 18794
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.Location = New System.Drawing.Point(15, 657)
        Me.Label41.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(259, 23)
        Me.Label41.TabIndex = 18793
        Me.Label41.Text = "Cost Control Checked By Default"
        '
        'TG_Diamond_PO_Stone_Details_Cost_Control
        '
        Me.TG_Diamond_PO_Stone_Details_Cost_Control.Checked = False
        Me.TG_Diamond_PO_Stone_Details_Cost_Control.Location = New System.Drawing.Point(373, 623)
        Me.TG_Diamond_PO_Stone_Details_Cost_Control.Margin = New System.Windows.Forms.Padding(4)
        Me.TG_Diamond_PO_Stone_Details_Cost_Control.Name = "TG_Diamond_PO_Stone_Details_Cost_Control"
        Me.TG_Diamond_PO_Stone_Details_Cost_Control.Size = New System.Drawing.Size(56, 25)
        Me.TG_Diamond_PO_Stone_Details_Cost_Control.TabIndex = 18792
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.Location = New System.Drawing.Point(15, 625)
        Me.Label39.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(265, 23)
        Me.Label39.TabIndex = 18791
        Me.Label39.Text = "Diamond PO Details Cost Control"
        '
        'TG_Sell_Certified_Stones_Rap_Net_Price
        '
        Me.TG_Sell_Certified_Stones_Rap_Net_Price.Checked = False
        Me.TG_Sell_Certified_Stones_Rap_Net_Price.Location = New System.Drawing.Point(832, 761)
        Me.TG_Sell_Certified_Stones_Rap_Net_Price.Margin = New System.Windows.Forms.Padding(4)
        Me.TG_Sell_Certified_Stones_Rap_Net_Price.Name = "TG_Sell_Certified_Stones_Rap_Net_Price"
        Me.TG_Sell_Certified_Stones_Rap_Net_Price.Size = New System.Drawing.Size(56, 25)
        Me.TG_Sell_Certified_Stones_Rap_Net_Price.TabIndex = 18790
        '
        'Label38
        '
        Me.Label38.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.Location = New System.Drawing.Point(465, 761)
        Me.Label38.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(359, 25)
        Me.Label38.TabIndex = 18789
        Me.Label38.Text = "Certified Items - Gems -Selling Rap Net Price"
        '
        'TG_Sales_Gold_Set_Labor_Per_Gram_All
        '
        Me.TG_Sales_Gold_Set_Labor_Per_Gram_All.Checked = False
        Me.TG_Sales_Gold_Set_Labor_Per_Gram_All.Location = New System.Drawing.Point(373, 591)
        Me.TG_Sales_Gold_Set_Labor_Per_Gram_All.Margin = New System.Windows.Forms.Padding(4)
        Me.TG_Sales_Gold_Set_Labor_Per_Gram_All.Name = "TG_Sales_Gold_Set_Labor_Per_Gram_All"
        Me.TG_Sales_Gold_Set_Labor_Per_Gram_All.Size = New System.Drawing.Size(56, 25)
        Me.TG_Sales_Gold_Set_Labor_Per_Gram_All.TabIndex = 18788
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.Location = New System.Drawing.Point(15, 593)
        Me.Label37.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(347, 23)
        Me.Label37.TabIndex = 18787
        Me.Label37.Text = "Gold Items - Sales Order - Sell Labor / Gram"
        '
        'TG_Group_Sales_By_Description
        '
        Me.TG_Group_Sales_By_Description.Checked = False
        Me.TG_Group_Sales_By_Description.Location = New System.Drawing.Point(832, 724)
        Me.TG_Group_Sales_By_Description.Margin = New System.Windows.Forms.Padding(4)
        Me.TG_Group_Sales_By_Description.Name = "TG_Group_Sales_By_Description"
        Me.TG_Group_Sales_By_Description.Size = New System.Drawing.Size(56, 25)
        Me.TG_Group_Sales_By_Description.TabIndex = 18786
        '
        'Label35
        '
        Me.Label35.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.Location = New System.Drawing.Point(465, 724)
        Me.Label35.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(359, 25)
        Me.Label35.TabIndex = 18785
        Me.Label35.Text = "Sales Invoice - Group By Description"
    End Sub

End Class
