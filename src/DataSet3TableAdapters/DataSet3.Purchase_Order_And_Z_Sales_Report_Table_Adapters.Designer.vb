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
    Public Class Purchase_OrderTableAdapter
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
            tableMapping.DataSetTable = "Purchase_Order"
            tableMapping.ColumnMappings.Add("Name", "Name")
            tableMapping.ColumnMappings.Add("Total_Cost_Price", "Total_Cost_Price")
            tableMapping.ColumnMappings.Add("PO_Type", "PO_Type")
            tableMapping.ColumnMappings.Add("PO_TOTAL_COST", "PO_TOTAL_COST")
            tableMapping.ColumnMappings.Add("PO_TOTAL_SELLING", "PO_TOTAL_SELLING")
            tableMapping.ColumnMappings.Add("Total_Labor_Cost_Price", "Total_Labor_Cost_Price")
            tableMapping.ColumnMappings.Add("Supplier_Invoice", "Supplier_Invoice")
            tableMapping.ColumnMappings.Add("PO_REMARKS", "PO_REMARKS")
            tableMapping.ColumnMappings.Add("PO_PO_ID", "PO_PO_ID")
            tableMapping.ColumnMappings.Add("ID", "ID")
            tableMapping.ColumnMappings.Add("PO_ID", "PO_ID")
            tableMapping.ColumnMappings.Add("S_ID", "S_ID")
            tableMapping.ColumnMappings.Add("Entry_Date", "Entry_Date")
            tableMapping.ColumnMappings.Add("Ref_Number", "Ref_Number")
            tableMapping.ColumnMappings.Add("Carat", "Carat")
            tableMapping.ColumnMappings.Add("Cut", "Cut")
            tableMapping.ColumnMappings.Add("Clarity", "Clarity")
            tableMapping.ColumnMappings.Add("Color", "Color")
            tableMapping.ColumnMappings.Add("CT_ID", "CT_ID")
            tableMapping.ColumnMappings.Add("Category", "Category")
            tableMapping.ColumnMappings.Add("Description", "Description")
            tableMapping.ColumnMappings.Add("Stone_Type", "Stone_Type")
            tableMapping.ColumnMappings.Add("Stone_Size", "Stone_Size")
            tableMapping.ColumnMappings.Add("ST_A_ID", "ST_A_ID")
            tableMapping.ColumnMappings.Add("Stones_Qty", "Stones_Qty")
            tableMapping.ColumnMappings.Add("Purchase_Price_Carat", "Purchase_Price_Carat")
            tableMapping.ColumnMappings.Add("Discount_Cost", "Discount_Cost")
            tableMapping.ColumnMappings.Add("Purchase_Price_Carat_After_Discount", "Purchase_Price_Carat_After_Discount")
            tableMapping.ColumnMappings.Add("Stone_Cost_Price", "Stone_Cost_Price")
            tableMapping.ColumnMappings.Add("Total_Cost_Price1", "Total_Cost_Price1")
            tableMapping.ColumnMappings.Add("Selling_Price_Carat", "Selling_Price_Carat")
            tableMapping.ColumnMappings.Add("Discount_Selling", "Discount_Selling")
            tableMapping.ColumnMappings.Add("Selling_Price_Carat_After_Discount", "Selling_Price_Carat_After_Discount")
            tableMapping.ColumnMappings.Add("Stone_Selling_Price", "Stone_Selling_Price")
            tableMapping.ColumnMappings.Add("Total_Selling_Price", "Total_Selling_Price")
            tableMapping.ColumnMappings.Add("Certificate_Flag", "Certificate_Flag")
            tableMapping.ColumnMappings.Add("Certificate_Type", "Certificate_Type")
            tableMapping.ColumnMappings.Add("Certificate_Number", "Certificate_Number")
            tableMapping.ColumnMappings.Add("Cachette_Number", "Cachette_Number")
            tableMapping.ColumnMappings.Add("Image_File_Name", "Image_File_Name")
            tableMapping.ColumnMappings.Add("Image_File_Directory", "Image_File_Directory")
            tableMapping.ColumnMappings.Add("Delete_Flag", "Delete_Flag")
            tableMapping.ColumnMappings.Add("Delete_Date", "Delete_Date")
            tableMapping.ColumnMappings.Add("Modified_By", "Modified_By")
            tableMapping.ColumnMappings.Add("Weight_Gold", "Weight_Gold")
            tableMapping.ColumnMappings.Add("Stock_Type", "Stock_Type")
            tableMapping.ColumnMappings.Add("Size", "Size")
            tableMapping.ColumnMappings.Add("Item_Type", "Item_Type")
            tableMapping.ColumnMappings.Add("Labor_Cost_Price", "Labor_Cost_Price")
            tableMapping.ColumnMappings.Add("Labor_Selling_Price", "Labor_Selling_Price")
            tableMapping.ColumnMappings.Add("Margin_Profit", "Margin_Profit")
            tableMapping.ColumnMappings.Add("Set_Pieces", "Set_Pieces")
            tableMapping.ColumnMappings.Add("Qty", "Qty")
            tableMapping.ColumnMappings.Add("Total_Gold", "Total_Gold")
            tableMapping.ColumnMappings.Add("Total_Labor", "Total_Labor")
            tableMapping.ColumnMappings.Add("loss", "loss")
            tableMapping.ColumnMappings.Add("Labor_Cost_Fixed", "Labor_Cost_Fixed")
            tableMapping.ColumnMappings.Add("Labor_Selling_Fixed", "Labor_Selling_Fixed")
            tableMapping.ColumnMappings.Add("G_Stock_Type", "G_Stock_Type")
            tableMapping.ColumnMappings.Add("G_Weight_Gold", "G_Weight_Gold")
            tableMapping.ColumnMappings.Add("G_Loss", "G_Loss")
            tableMapping.ColumnMappings.Add("G_Stock_Type2", "G_Stock_Type2")
            tableMapping.ColumnMappings.Add("G_Weight_Gold2", "G_Weight_Gold2")
            tableMapping.ColumnMappings.Add("G_Loss2", "G_Loss2")
            tableMapping.ColumnMappings.Add("G_Size", "G_Size")
            tableMapping.ColumnMappings.Add("G_Color", "G_Color")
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
            tableMapping.ColumnMappings.Add("MD_Carat_Price", "MD_Carat_Price")
            tableMapping.ColumnMappings.Add("OD_Carat_Price", "OD_Carat_Price")
            tableMapping.ColumnMappings.Add("CS_Carat_Price", "CS_Carat_Price")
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
            tableMapping.ColumnMappings.Add("Existing_Barcode_Flag", "Existing_Barcode_Flag")
            tableMapping.ColumnMappings.Add("Labor_Gram_A", "Labor_Gram_A")
            tableMapping.ColumnMappings.Add("Labor_Gram_B", "Labor_Gram_B")
            tableMapping.ColumnMappings.Add("FL", "FL")
            tableMapping.ColumnMappings.Add("Finish_Cut", "Finish_Cut")
            tableMapping.ColumnMappings.Add("Shades", "Shades")
            tableMapping.ColumnMappings.Add("Finish_Polish", "Finish_Polish")
            tableMapping.ColumnMappings.Add("Finish_Symmetry", "Finish_Symmetry")
            tableMapping.ColumnMappings.Add("NoStones_Flag", "NoStones_Flag")
            tableMapping.ColumnMappings.Add("Shape_Directory", "Shape_Directory")
            tableMapping.ColumnMappings.Add("External_URL", "External_URL")
            tableMapping.ColumnMappings.Add("External_Ref_Number", "External_Ref_Number")
            tableMapping.ColumnMappings.Add("Platinum_Ounce", "Platinum_Ounce")
            tableMapping.ColumnMappings.Add("T_Equivalent_Platinum", "T_Equivalent_Platinum")
            tableMapping.ColumnMappings.Add("Collection", "Collection")
            tableMapping.ColumnMappings.Add("Model", "Model")
            tableMapping.ColumnMappings.Add("Shopify_Product_ID", "Shopify_Product_ID")
            tableMapping.ColumnMappings.Add("Shopify_Variant_ID", "Shopify_Variant_ID")
            tableMapping.ColumnMappings.Add("Image_DB", "Image_DB")
            tableMapping.ColumnMappings.Add("Secondary_Currency_Flag", "Secondary_Currency_Flag")
            tableMapping.ColumnMappings.Add("T_Other3", "T_Other3")
            tableMapping.ColumnMappings.Add("T_Other4", "T_Other4")
            tableMapping.ColumnMappings.Add("T_Other5", "T_Other5")
            tableMapping.ColumnMappings.Add("T_Other6", "T_Other6")
            tableMapping.ColumnMappings.Add("T_Other7", "T_Other7")
            tableMapping.ColumnMappings.Add("Default_Discount", "Default_Discount")
            tableMapping.ColumnMappings.Add("Dimension_Length", "Dimension_Length")
            tableMapping.ColumnMappings.Add("Dimension_Width", "Dimension_Width")
            tableMapping.ColumnMappings.Add("Dimension_Depth", "Dimension_Depth")
            tableMapping.ColumnMappings.Add("Dimensions", "Dimensions")
            tableMapping.ColumnMappings.Add("Dimensions1", "Dimensions1")
            tableMapping.ColumnMappings.Add("Dimensions2", "Dimensions2")
            tableMapping.ColumnMappings.Add("Dimensions3", "Dimensions3")
            tableMapping.ColumnMappings.Add("T_Profit_Percentage_WS", "T_Profit_Percentage_WS")
            tableMapping.ColumnMappings.Add("T_Total_Selling_WS", "T_Total_Selling_WS")
            tableMapping.ColumnMappings.Add("Total_Weight_Gold_995", "Total_Weight_Gold_995")
            tableMapping.ColumnMappings.Add("Sell_Stone_Per_Piece", "Sell_Stone_Per_Piece")
            tableMapping.ColumnMappings.Add("Virtual_Cost_Price", "Virtual_Cost_Price")
            tableMapping.ColumnMappings.Add("Virtual_Cost_Perecentage", "Virtual_Cost_Perecentage")
            tableMapping.ColumnMappings.Add("Unit", "Unit")
            tableMapping.ColumnMappings.Add("Parcel", "Parcel")
            tableMapping.ColumnMappings.Add("Weight_Before_Loss", "Weight_Before_Loss")
            tableMapping.ColumnMappings.Add("Entry_Date1", "Entry_Date1")
            tableMapping.ColumnMappings.Add("TD_Percentage", "TD_Percentage")
            tableMapping.ColumnMappings.Add("Table_Percentage", "Table_Percentage")
            tableMapping.ColumnMappings.Add("Laser", "Laser")
            tableMapping.ColumnMappings.Add("Origin", "Origin")
            tableMapping.ColumnMappings.Add("Location", "Location")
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
            Me._commandCollection(0).CommandText = "SELECT  Suppliers.Name,Purchase_Order.Total_Cost_Price,Purchase_Order.PO_Type, P"& _ 
                "urchase_Order.Entry_Date,Purchase_Order.Total_Cost_Price AS PO_TOTAL_COST, Purc"& _ 
                "hase_Order.Total_Selling_Price AS PO_TOTAL_SELLING, Purchase_Order.Total_Labor_C"& _ 
                "ost_Price, Purchase_Order.Supplier_Invoice, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                  Purchase_Order.Remarks A"& _ 
                "S PO_REMARKS, Purchase_Order.PO_ID AS PO_PO_ID, Purchase_Order.Total_Weight_Gold"& _ 
                "_995,Purchase_Order_Details.*"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"FROM    Suppliers , Purchase_Order INNER JOIN"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                  P"& _ 
                "urchase_Order_Details ON Purchase_Order.PO_ID = Purchase_Order_Details.PO_ID"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                "& _ 
                "Where 1=1 and Suppliers.ID=Purchase_Order.S_ID"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&Global.Microsoft.VisualBasic.ChrW(9)&Global.Microsoft.VisualBasic.ChrW(9)&Global.Microsoft.VisualBasic.ChrW(9)&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&Global.Microsoft.VisualBasic.ChrW(9)&Global.Microsoft.VisualBasic.ChrW(9)&Global.Microsoft.VisualBasic.ChrW(9)&Global.Microsoft.VisualBasic.ChrW(9)&"an"& _ 
                "d Purchase_Order_Details.delete_flag='0' order by Purchase_Order_Details.ID Des"& _ 
                "c"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, true)>  _
        Public Overloads Overridable Function Fill(ByVal dataTable As DataSet3.Purchase_OrderDataTable) As Integer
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
        Public Overloads Overridable Function GetData() As DataSet3.Purchase_OrderDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Dim dataTable As DataSet3.Purchase_OrderDataTable = New DataSet3.Purchase_OrderDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
    End Class
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true),  _
     Global.System.ComponentModel.DesignerAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterDesigner, Microsoft.VSDesigner"& _ 
        ", Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
    Public Class Z_Sales_ReportTableAdapter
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
            tableMapping.DataSetTable = "Z_Sales_Report"
            tableMapping.ColumnMappings.Add("Date_From", "Date_From")
            tableMapping.ColumnMappings.Add("Date_To", "Date_To")
            tableMapping.ColumnMappings.Add("Filter", "Filter")
            tableMapping.ColumnMappings.Add("Total_Sales", "Total_Sales")
            tableMapping.ColumnMappings.Add("Revenue", "Revenue")
            tableMapping.ColumnMappings.Add("Total_Cost", "Total_Cost")
            tableMapping.ColumnMappings.Add("Total_Gold", "Total_Gold")
            tableMapping.ColumnMappings.Add("Total_Qty", "Total_Qty")
            tableMapping.ColumnMappings.Add("Barcode", "Barcode")
            tableMapping.ColumnMappings.Add("I_ID", "I_ID")
            tableMapping.ColumnMappings.Add("Date", "Date")
            tableMapping.ColumnMappings.Add("Name", "Name")
            tableMapping.ColumnMappings.Add("Description", "Description")
            tableMapping.ColumnMappings.Add("Final_Price", "Final_Price")
            tableMapping.ColumnMappings.Add("Qty", "Qty")
            tableMapping.ColumnMappings.Add("Type", "Type")
            tableMapping.ColumnMappings.Add("Image_DB", "Image_DB")
            tableMapping.ColumnMappings.Add("Cost_Price", "Cost_Price")
            tableMapping.ColumnMappings.Add("Logo_Small", "Logo_Small")
            tableMapping.ColumnMappings.Add("Logo_Big", "Logo_Big")
            tableMapping.ColumnMappings.Add("Line1", "Line1")
            tableMapping.ColumnMappings.Add("Line2", "Line2")
            tableMapping.ColumnMappings.Add("Line3", "Line3")
            tableMapping.ColumnMappings.Add("Consignment_Line1", "Consignment_Line1")
            tableMapping.ColumnMappings.Add("Consignment_Line2", "Consignment_Line2")
            tableMapping.ColumnMappings.Add("Details", "Details")
            tableMapping.ColumnMappings.Add("Gold_Ounce", "Gold_Ounce")
            tableMapping.ColumnMappings.Add("Money_Price", "Money_Price")
            tableMapping.ColumnMappings.Add("Gold18K", "Gold18K")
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
            Me._commandCollection(0).CommandText = "SELECT Z_Sales_Report.Date_From, Z_Sales_Report.Date_To, Z_Sales_Report.Filter, Z"& _ 
                "_Sales_Report.Total_Sales, Z_Sales_Report.Revenue, Z_Sales_Report.Total_Cost, Z_"& _ 
                "Sales_Report.Total_Gold, Z_Sales_Report.Total_Qty, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                  Z_Sales_Report.Barco"& _ 
                "de, Z_Sales_Report.I_ID, Z_Sales_Report.Date, Z_Sales_Report.Name, Z_Sales_Repor"& _ 
                "t.Description, Z_Sales_Report.Final_Price, Z_Sales_Report.Qty, Z_Sales_Report.T"& _ 
                "ype, Z_Sales_Report.Image_DB, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                  Z_Sales_Report.Cost_Price, Display.Logo"& _ 
                "_Small, Display.Logo_Big, Display.Line1, Display.Line2, Display.Line3, Display.C"& _ 
                "onsignment_Line1, Display.Consignment_Line2, Z_Sales_Report.Details, Z_Sales_Rep"& _ 
                "ort.Gold_Ounce, Z_Sales_Report.Money_Price,Z_Sales_Report.Gold18K"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"FROM     Z_Sal"& _ 
                "es_Report CROSS JOIN"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                  Display"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, true)>  _
        Public Overloads Overridable Function Fill(ByVal dataTable As DataSet3.Z_Sales_ReportDataTable) As Integer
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
        Public Overloads Overridable Function GetData() As DataSet3.Z_Sales_ReportDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Dim dataTable As DataSet3.Z_Sales_ReportDataTable = New DataSet3.Z_Sales_ReportDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
    End Class
    
End Namespace
