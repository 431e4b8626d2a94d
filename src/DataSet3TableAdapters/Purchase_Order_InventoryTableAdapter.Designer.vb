Namespace DataSet3TableAdapters
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true),  _
     Global.System.ComponentModel.DesignerAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterDesigner, Microsoft.VSDesigner"& _ 
        ", Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
    Public Class Purchase_Order_InventoryTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        Private WithEvents _adapter As Global.System.Data.SqlClient.SqlDataAdapter
        
        Private _connection As Global.System.Data.SqlClient.SqlConnection
        
        Private _transaction As Global.System.Data.SqlClient.SqlTransaction
        
        Private _commandCollection() As Global.System.Data.SqlClient.SqlCommand
        
        Private _clearBeforeFill As Boolean
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.ClearBeforeFill = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Friend ReadOnly Property Adapter() As Global.System.Data.SqlClient.SqlDataAdapter
            Get
                If (Me._adapter Is Nothing) Then
                    Me.InitAdapter
                End If
                Return Me._adapter
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Friend Property Connection() As Global.System.Data.SqlClient.SqlConnection
            Get
                If (Me._connection Is Nothing) Then
                    Me.InitConnection
                End If
                Return Me._connection
            End Get
            Set
                Me._connection = value
                If (Not (Me.Adapter.InsertCommand) Is Nothing) Then
                    Me.Adapter.InsertCommand.Connection = value
                End If
                If (Not (Me.Adapter.DeleteCommand) Is Nothing) Then
                    Me.Adapter.DeleteCommand.Connection = value
                End If
                If (Not (Me.Adapter.UpdateCommand) Is Nothing) Then
                    Me.Adapter.UpdateCommand.Connection = value
                End If
                Dim i As Integer = 0
                Do While (i < Me.CommandCollection.Length)
                    If (Not (Me.CommandCollection(i)) Is Nothing) Then
                        CType(Me.CommandCollection(i),Global.System.Data.SqlClient.SqlCommand).Connection = value
                    End If
                    i = (i + 1)
                Loop
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Friend Property Transaction() As Global.System.Data.SqlClient.SqlTransaction
            Get
                Return Me._transaction
            End Get
            Set
                Me._transaction = value
                Dim i As Integer = 0
                Do While (i < Me.CommandCollection.Length)
                    Me.CommandCollection(i).Transaction = Me._transaction
                    i = (i + 1)
                Loop
                If ((Not (Me.Adapter) Is Nothing)  _
                            AndAlso (Not (Me.Adapter.DeleteCommand) Is Nothing)) Then
                    Me.Adapter.DeleteCommand.Transaction = Me._transaction
                End If
                If ((Not (Me.Adapter) Is Nothing)  _
                            AndAlso (Not (Me.Adapter.InsertCommand) Is Nothing)) Then
                    Me.Adapter.InsertCommand.Transaction = Me._transaction
                End If
                If ((Not (Me.Adapter) Is Nothing)  _
                            AndAlso (Not (Me.Adapter.UpdateCommand) Is Nothing)) Then
                    Me.Adapter.UpdateCommand.Transaction = Me._transaction
                End If
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected ReadOnly Property CommandCollection() As Global.System.Data.SqlClient.SqlCommand()
            Get
                If (Me._commandCollection Is Nothing) Then
                    Me.InitCommandCollection
                End If
                Return Me._commandCollection
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property ClearBeforeFill() As Boolean
            Get
                Return Me._clearBeforeFill
            End Get
            Set
                Me._clearBeforeFill = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Private Sub InitAdapter()
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter()
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "Purchase_Order_Inventory"
            tableMapping.ColumnMappings.Add("Name", "Name")
            tableMapping.ColumnMappings.Add("PO_Type", "PO_Type")
            tableMapping.ColumnMappings.Add("PO_TOTAL_COST", "PO_TOTAL_COST")
            tableMapping.ColumnMappings.Add("PO_TOTAL_SELLING", "PO_TOTAL_SELLING")
            tableMapping.ColumnMappings.Add("Total_Labor_Cost_Price", "Total_Labor_Cost_Price")
            tableMapping.ColumnMappings.Add("Supplier_Invoice", "Supplier_Invoice")
            tableMapping.ColumnMappings.Add("PO_REMARKS", "PO_REMARKS")
            tableMapping.ColumnMappings.Add("PO_PO_ID", "PO_PO_ID")
            tableMapping.ColumnMappings.Add("Total_Weight_Gold_995", "Total_Weight_Gold_995")
            tableMapping.ColumnMappings.Add("ID", "ID")
            tableMapping.ColumnMappings.Add("S_ID", "S_ID")
            tableMapping.ColumnMappings.Add("Entry_Date", "Entry_Date")
            tableMapping.ColumnMappings.Add("Prefix", "Prefix")
            tableMapping.ColumnMappings.Add("Barcode", "Barcode")
            tableMapping.ColumnMappings.Add("CT_ID", "CT_ID")
            tableMapping.ColumnMappings.Add("Category", "Category")
            tableMapping.ColumnMappings.Add("Sub_Category", "Sub_Category")
            tableMapping.ColumnMappings.Add("Description", "Description")
            tableMapping.ColumnMappings.Add("Fixed_Selling_Price", "Fixed_Selling_Price")
            tableMapping.ColumnMappings.Add("Item_Type", "Item_Type")
            tableMapping.ColumnMappings.Add("Image_File_Name", "Image_File_Name")
            tableMapping.ColumnMappings.Add("Image_File_Directory", "Image_File_Directory")
            tableMapping.ColumnMappings.Add("Delete_Flag", "Delete_Flag")
            tableMapping.ColumnMappings.Add("Delete_Date", "Delete_Date")
            tableMapping.ColumnMappings.Add("Modified_By", "Modified_By")
            tableMapping.ColumnMappings.Add("Inventory_Type", "Inventory_Type")
            tableMapping.ColumnMappings.Add("G_Item_Type", "G_Item_Type")
            tableMapping.ColumnMappings.Add("G_Stock_Type", "G_Stock_Type")
            tableMapping.ColumnMappings.Add("G_Weight_Gold", "G_Weight_Gold")
            tableMapping.ColumnMappings.Add("G_Loss", "G_Loss")
            tableMapping.ColumnMappings.Add("G_Stock_Type2", "G_Stock_Type2")
            tableMapping.ColumnMappings.Add("G_Weight_Gold2", "G_Weight_Gold2")
            tableMapping.ColumnMappings.Add("G_Loss2", "G_Loss2")
            tableMapping.ColumnMappings.Add("G_Size", "G_Size")
            tableMapping.ColumnMappings.Add("G_Color", "G_Color")
            tableMapping.ColumnMappings.Add("G_Labor_Cost_Fixed", "G_Labor_Cost_Fixed")
            tableMapping.ColumnMappings.Add("G_Labor_Cost_Price", "G_Labor_Cost_Price")
            tableMapping.ColumnMappings.Add("G_Labor_Selling_Fixed", "G_Labor_Selling_Fixed")
            tableMapping.ColumnMappings.Add("G_Labor_Selling_Price", "G_Labor_Selling_Price")
            tableMapping.ColumnMappings.Add("G_Set_Pieces", "G_Set_Pieces")
            tableMapping.ColumnMappings.Add("G_Margin_Profit", "G_Margin_Profit")
            tableMapping.ColumnMappings.Add("MD_Carat", "MD_Carat")
            tableMapping.ColumnMappings.Add("MD_Stones_Qty", "MD_Stones_Qty")
            tableMapping.ColumnMappings.Add("OD_Carat", "OD_Carat")
            tableMapping.ColumnMappings.Add("OD_Stones_Qty", "OD_Stones_Qty")
            tableMapping.ColumnMappings.Add("CS_Carat", "CS_Carat")
            tableMapping.ColumnMappings.Add("CS_Stones_Qty", "CS_Stones_Qty")
            tableMapping.ColumnMappings.Add("T_Equivalent_Gold_18K", "T_Equivalent_Gold_18K")
            tableMapping.ColumnMappings.Add("T_Equivalent_Silver_952", "T_Equivalent_Silver_952")
            tableMapping.ColumnMappings.Add("T_Total_Labor", "T_Total_Labor")
            tableMapping.ColumnMappings.Add("T_Total_Diamonds_Stones", "T_Total_Diamonds_Stones")
            tableMapping.ColumnMappings.Add("T_Overall_Cost", "T_Overall_Cost")
            tableMapping.ColumnMappings.Add("T_Total_Cost", "T_Total_Cost")
            tableMapping.ColumnMappings.Add("T_Profit_Percentage", "T_Profit_Percentage")
            tableMapping.ColumnMappings.Add("T_Total_Selling", "T_Total_Selling")
            tableMapping.ColumnMappings.Add("T_Ounce", "T_Ounce")
            tableMapping.ColumnMappings.Add("POD_ID", "POD_ID")
            tableMapping.ColumnMappings.Add("PO_ID", "PO_ID")
            tableMapping.ColumnMappings.Add("Qty", "Qty")
            tableMapping.ColumnMappings.Add("Return_Flag", "Return_Flag")
            tableMapping.ColumnMappings.Add("delete_by", "delete_by")
            tableMapping.ColumnMappings.Add("Counter", "Counter")
            tableMapping.ColumnMappings.Add("Employee", "Employee")
            tableMapping.ColumnMappings.Add("Last_Modified", "Last_Modified")
            tableMapping.ColumnMappings.Add("Gold_Ounce", "Gold_Ounce")
            tableMapping.ColumnMappings.Add("Silver_Ounce", "Silver_Ounce")
            tableMapping.ColumnMappings.Add("Highlight", "Highlight")
            tableMapping.ColumnMappings.Add("Fixed_Cost_Price", "Fixed_Cost_Price")
            tableMapping.ColumnMappings.Add("Qty_Inv", "Qty_Inv")
            tableMapping.ColumnMappings.Add("MD_Carat_Price", "MD_Carat_Price")
            tableMapping.ColumnMappings.Add("OD_Carat_Price", "OD_Carat_Price")
            tableMapping.ColumnMappings.Add("CS_Carat_Price", "CS_Carat_Price")
            tableMapping.ColumnMappings.Add("Line1", "Line1")
            tableMapping.ColumnMappings.Add("Line2", "Line2")
            tableMapping.ColumnMappings.Add("Line3", "Line3")
            tableMapping.ColumnMappings.Add("Line4", "Line4")
            tableMapping.ColumnMappings.Add("Line5", "Line5")
            tableMapping.ColumnMappings.Add("Line6", "Line6")
            tableMapping.ColumnMappings.Add("Prefix1", "Prefix1")
            tableMapping.ColumnMappings.Add("Prefix2", "Prefix2")
            tableMapping.ColumnMappings.Add("Prefix3", "Prefix3")
            tableMapping.ColumnMappings.Add("T_Polish", "T_Polish")
            tableMapping.ColumnMappings.Add("T_Settings", "T_Settings")
            tableMapping.ColumnMappings.Add("T_Other1", "T_Other1")
            tableMapping.ColumnMappings.Add("T_Other2", "T_Other2")
            tableMapping.ColumnMappings.Add("Remarks", "Remarks")
            tableMapping.ColumnMappings.Add("warehouse", "warehouse")
            tableMapping.ColumnMappings.Add("MD_Specs", "MD_Specs")
            tableMapping.ColumnMappings.Add("OD_Specs", "OD_Specs")
            tableMapping.ColumnMappings.Add("CS_Specs", "CS_Specs")
            tableMapping.ColumnMappings.Add("Image2", "Image2")
            tableMapping.ColumnMappings.Add("Labor_Gram_A", "Labor_Gram_A")
            tableMapping.ColumnMappings.Add("Labor_Gram_B", "Labor_Gram_B")
            tableMapping.ColumnMappings.Add("External_Ref_Number", "External_Ref_Number")
            tableMapping.ColumnMappings.Add("External_URL", "External_URL")
            tableMapping.ColumnMappings.Add("Equivalent_Platinum", "Equivalent_Platinum")
            tableMapping.ColumnMappings.Add("Platinum_Ounce", "Platinum_Ounce")
            tableMapping.ColumnMappings.Add("T_Equivalent_Platinum", "T_Equivalent_Platinum")
            tableMapping.ColumnMappings.Add("Show_Catalog", "Show_Catalog")
            tableMapping.ColumnMappings.Add("T_Overall_Selling", "T_Overall_Selling")
            tableMapping.ColumnMappings.Add("Collection", "Collection")
            tableMapping.ColumnMappings.Add("Shopify_Post", "Shopify_Post")
            tableMapping.ColumnMappings.Add("Shopify_Product_ID", "Shopify_Product_ID")
            tableMapping.ColumnMappings.Add("Model", "Model")
            tableMapping.ColumnMappings.Add("Shopify_Variant_ID", "Shopify_Variant_ID")
            tableMapping.ColumnMappings.Add("Image_DB", "Image_DB")
            tableMapping.ColumnMappings.Add("Secondary_Currency_Flag", "Secondary_Currency_Flag")
            tableMapping.ColumnMappings.Add("T_Other3", "T_Other3")
            tableMapping.ColumnMappings.Add("T_Other4", "T_Other4")
            tableMapping.ColumnMappings.Add("T_Other5", "T_Other5")
            tableMapping.ColumnMappings.Add("T_Other6", "T_Other6")
            tableMapping.ColumnMappings.Add("T_Other7", "T_Other7")
            tableMapping.ColumnMappings.Add("G_Tagged_Weight_Gold", "G_Tagged_Weight_Gold")
            tableMapping.ColumnMappings.Add("G_Tagged_Weight_Gold2", "G_Tagged_Weight_Gold2")
            tableMapping.ColumnMappings.Add("Default_Discount", "Default_Discount")
            tableMapping.ColumnMappings.Add("Qty_Pending", "Qty_Pending")
            tableMapping.ColumnMappings.Add("Weight_Pending", "Weight_Pending")
            tableMapping.ColumnMappings.Add("Invoice_Text_Line1", "Invoice_Text_Line1")
            tableMapping.ColumnMappings.Add("Invoice_Text_Line2", "Invoice_Text_Line2")
            tableMapping.ColumnMappings.Add("Invoice_Text_Line3", "Invoice_Text_Line3")
            tableMapping.ColumnMappings.Add("Invoice_Text_Line4", "Invoice_Text_Line4")
            tableMapping.ColumnMappings.Add("Invoice_Text_Stock_Type1", "Invoice_Text_Stock_Type1")
            tableMapping.ColumnMappings.Add("Invoice_Text_Weight1", "Invoice_Text_Weight1")
            tableMapping.ColumnMappings.Add("Invoice_Text_Stock_Type2", "Invoice_Text_Stock_Type2")
            tableMapping.ColumnMappings.Add("Invoice_Text_Weight2", "Invoice_Text_Weight2")
            tableMapping.ColumnMappings.Add("Dimensions1", "Dimensions1")
            tableMapping.ColumnMappings.Add("Dimensions2", "Dimensions2")
            tableMapping.ColumnMappings.Add("Dimensions3", "Dimensions3")
            tableMapping.ColumnMappings.Add("Inv_ST_MID", "Inv_ST_MID")
            tableMapping.ColumnMappings.Add("Skip_Weight_Calculations", "Skip_Weight_Calculations")
            tableMapping.ColumnMappings.Add("T_Profit_Percentage_WS", "T_Profit_Percentage_WS")
            tableMapping.ColumnMappings.Add("T_Total_Selling_WS", "T_Total_Selling_WS")
            tableMapping.ColumnMappings.Add("Appraisal_Remarks", "Appraisal_Remarks")
            tableMapping.ColumnMappings.Add("Appraisal_Details", "Appraisal_Details")
            tableMapping.ColumnMappings.Add("Virtual_Cost_Price", "Virtual_Cost_Price")
            tableMapping.ColumnMappings.Add("Virtual_Cost_Perecentage", "Virtual_Cost_Perecentage")
            tableMapping.ColumnMappings.Add("Image_DB2", "Image_DB2")
            tableMapping.ColumnMappings.Add("Image_DB_Image", "Image_DB_Image")
            tableMapping.ColumnMappings.Add("Gold_External_Calculation", "Gold_External_Calculation")
            tableMapping.ColumnMappings.Add("Weight_Before_Loss", "Weight_Before_Loss")
            tableMapping.ColumnMappings.Add("Origin", "Origin")
            tableMapping.ColumnMappings.Add("Location", "Location")
            tableMapping.ColumnMappings.Add("Image2_DB", "Image2_DB")
            tableMapping.ColumnMappings.Add("Image3_DB", "Image3_DB")
            tableMapping.ColumnMappings.Add("Brand", "Brand")
            tableMapping.ColumnMappings.Add("Item_Group", "Item_Group")
            tableMapping.ColumnMappings.Add("T_Total_Cost_before_Margin", "T_Total_Cost_before_Margin")
            tableMapping.ColumnMappings.Add("T_Total_Cost_Margin_Increase", "T_Total_Cost_Margin_Increase")
            tableMapping.ColumnMappings.Add("Ref_Number", "Ref_Number")
            Me._adapter.TableMappings.Add(tableMapping)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Private Sub InitConnection()
            Me._connection = New Global.System.Data.SqlClient.SqlConnection()
            Me._connection.ConnectionString = Global.SyriLix.My.MySettings.Default.SyriLixConnectionString
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Private Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(0) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT Suppliers.Name, Purchase_Order.PO_Type, Purchase_Order.Total_Cost_Price AS"& _ 
                " PO_TOTAL_COST, Purchase_Order.Total_Selling_Price AS PO_TOTAL_SELLING, Purcha"& _ 
                "se_Order.Total_Labor_Cost_Price, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                  Purchase_Order.Supplier_Invoice, Purchase_Ord"& _ 
                "er.Remarks AS PO_REMARKS, Purchase_Order.PO_ID AS PO_PO_ID, Purchase_Order.Total"& _ 
                "_Weight_Gold_995, Inventory.ID, Inventory.S_ID, Inventory.Entry_Date, Inventory"& _ 
                ".Prefix, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                  '0' AS Ref_Number, Inventory.Barcode, Inventory.CT_ID, Inventory."& _ 
                "Category, Inventory.Sub_Category, Inventory.Description, Inventory.Fixed_Selling"& _ 
                "_Price, Inventory.Item_Type, Inventory.Image_File_Name, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                  Invent"& _ 
                "ory.Image_File_Directory, Inventory.Delete_Flag, Inventory.Delete_Date, Inventor"& _ 
                "y.Modified_By, Inventory.Inventory_Type, Inventory.G_Item_Type, Inventory.G_Stoc"& _ 
                "k_Type, Inventory.G_Weight_Gold, Inventory.G_Loss, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                  Inventor"& _ 
                "y.G_Stock_Type2, Inventory.G_Weight_Gold2, Inventory.G_Loss2, Inventory.G_Size, "& _ 
                "Inventory.G_Color, Inventory.G_Labor_Cost_Fixed, Inventory.G_Labor_Cost_Price, I"& _ 
                "nventory.G_Labor_Selling_Fixed, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                  Inventory.G_Labor_Selling_Price, Inventory"& _ 
                ".G_Set_Pieces, Inventory.G_Margin_Profit, Inventory.MD_Carat, Inventory.MD_Stone"& _ 
                "s_Qty, Inventory.OD_Carat, Inventory.OD_Stones_Qty, Inventory.CS_Carat, Inventor"& _ 
                "y.CS_Stones_Qty, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                  Inventory.T_Equivalent_Gold_18K, Inventory.T_Equivalent"& _ 
                "_Silver_952, Inventory.T_Total_Labor, Inventory.T_Total_Diamonds_Stones, Invento"& _ 
                "ry.T_Overall_Cost, Inventory.T_Total_Cost, Inventory.T_Profit_Percentage, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "          "& _ 
                "        Inventory.T_Total_Selling, Inventory.T_Ounce, Inventory.POD_ID, Inventory.PO"& _ 
                "_ID, Inventory.Qty, Inventory.Return_Flag, Inventory.delete_by, Inventory.Counte"& _ 
                "r, Inventory.Employee, Inventory.Last_Modified, Inventory.Gold_Ounce, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "              "& _ 
                "    Inventory.Silver_Ounce, Inventory.Highlight, Inventory.Fixed_Cost_Price, Invent"& _ 
                "ory.Qty_Inv, Inventory.MD_Carat_Price, Inventory.OD_Carat_Price, Inventory.CS_Ca"& _ 
                "rat_Price, Inventory.Line1, Inventory.Line2, Inventory.Line3, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "              "& _ 
                "    Inventory.Line4, Inventory.Line5, Inventory.Line6, Inventory.Prefix1, Inventory"& _ 
                ".Prefix2, Inventory.Prefix3, Inventory.T_Polish, Inventory.T_Settings, Inventory."& _ 
                "T_Other1, Inventory.T_Other2, Inventory.Remarks, Inventory.warehouse, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "               "& _ 
                "   Inventory.MD_Specs, Inventory.OD_Specs, Inventory.CS_Specs, Inventory.Image2, I"& _ 
                "nventory.Labor_Gram_A, Inventory.Labor_Gram_B, Inventory.External_Ref_Number, Inv"& _ 
                "entory.External_URL, Inventory.Equivalent_Platinum, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                 "& _ 
                " Inventory.Platinum_Ounce, Inventory.T_Equivalent_Platinum, Inventory.Show_Catal"& _ 
                "og, Inventory.T_Overall_Selling, Inventory.Collection, Inventory.Shopify_Post, I"& _ 
                "nventory.Shopify_Product_ID, Inventory.Model, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                 "& _ 
                " Inventory.Shopify_Variant_ID, Inventory.Image_DB, Inventory.Secondary_Currency_"& _ 
                "Flag, Inventory.T_Other3, Inventory.T_Other4, Inventory.T_Other5, Inventory.T_Oth"& _ 
                "er6, Inventory.T_Other7, Inventory.G_Tagged_Weight_Gold, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                 "& _ 
                " Inventory.G_Tagged_Weight_Gold2, Inventory.Default_Discount, Inventory.Qty_Pendi"& _ 
                "ng, Inventory.Weight_Pending, Inventory.Invoice_Text_Line1, Inventory.Invoice_Te"& _ 
                "xt_Line2, Inventory.Invoice_Text_Line3, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                 "& _ 
                " Inventory.Invoice_Text_Line4, Inventory.Invoice_Text_Stock_Type1, Inventory.Inv"& _ 
                "oice_Text_Weight1, Inventory.Invoice_Text_Stock_Type2, Inventory.Invoice_Text_We"& _ 
                "ight2, Inventory.Dimensions1, Inventory.Dimensions2, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                 "& _ 
                " Inventory.Dimensions3, Inventory.Inv_ST_MID, Inventory.Skip_Weight_Calculations"& _ 
                ", Inventory.T_Profit_Percentage_WS, Inventory.T_Total_Selling_WS, Inventory.Appr"& _ 
                "aisal_Remarks, Inventory.Appraisal_Details, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                 "& _ 
                " Inventory.Virtual_Cost_Price, Inventory.Virtual_Cost_Perecentage, Inventory.Ima"& _ 
                "ge_DB2, Inventory.Image_DB_Image, Inventory.Gold_External_Calculation, Inventory"& _ 
                ".Weight_Before_Loss, Inventory.Origin, Inventory.Location, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                 "& _ 
                " Inventory.Image2_DB, Inventory.Image3_DB, Inventory.Brand, Inventory.Item_Group"& _ 
                ", Inventory.T_Total_Cost_before_Margin, Inventory.T_Total_Cost_Margin_Increase" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "FROM     Suppliers INNER J"& _ 
                "OIN" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                  Purchase_Order INNER JOIN" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                  "& _ 
                "Inventory ON Purchase_Order.PO_ID = Inventory.PO_ID ON Suppliers.ID = Purchase_O"& _ 
                "rder.S_ID" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "WHERE  (Inventory.Delete_Flag = '0')" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "ORDER BY Inve"& _ 
                "ntory.ID"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, true)>  _
        Public Overloads Overridable Function Fill(ByVal dataTable As DataSet3.Purchase_Order_InventoryDataTable) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.[Select], true)>  _
        Public Overloads Overridable Function GetData() As DataSet3.Purchase_Order_InventoryDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Dim dataTable As DataSet3.Purchase_Order_InventoryDataTable = New DataSet3.Purchase_Order_InventoryDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
    End Class
    
End Namespace
