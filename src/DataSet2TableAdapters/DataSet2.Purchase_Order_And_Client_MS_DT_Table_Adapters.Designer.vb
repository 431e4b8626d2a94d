Option Strict Off
Option Explicit On

Namespace DataSet2TableAdapters
    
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
            tableMapping.ColumnMappings.Add("PO_Type", "PO_Type")
            tableMapping.ColumnMappings.Add("Total_Labor_Cost_Price", "Total_Labor_Cost_Price")
            tableMapping.ColumnMappings.Add("Supplier_Invoice", "Supplier_Invoice")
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
            tableMapping.ColumnMappings.Add("Total_Cost_Price", "Total_Cost_Price")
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
            tableMapping.ColumnMappings.Add("PO_TOTAL_COST", "PO_TOTAL_COST")
            tableMapping.ColumnMappings.Add("PO_TOTAL_SELLING", "PO_TOTAL_SELLING")
            tableMapping.ColumnMappings.Add("PO_REMARKS", "PO_REMARKS")
            tableMapping.ColumnMappings.Add("PO_PO_ID", "PO_PO_ID")
            Me._adapter.TableMappings.Add(tableMapping)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Private Sub InitConnection()
            Me._connection = New Global.System.Data.SqlClient.SqlConnection()
            Me._connection.ConnectionString = My.MySettings.Default.SyriLixConnectionString
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Private Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(0) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT  Purchase_Order.PO_Type, Purchase_Order.Total_Cost_Price AS PO_TOTAL_COST," & _ 
                " Purchase_Order.Total_Selling_Price AS PO_TOTAL_SELLING, Purchase_Order.Total_La"& _ 
                "bor_Cost_Price, Purchase_Order.Supplier_Invoice, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                  Purchase_Order.Re"& _ 
                "marks AS PO_REMARKS, Purchase_Order.PO_ID AS PO_PO_ID, Purchase_Order_Details.*"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"FROM     "& _ 
                "Purchase_Order INNER JOIN"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                  Purchase_Order_Details ON Purchase_Order.PO_ID = P"& _ 
                "urchase_Order_Details.PO_ID"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, true)>  _
        Public Overloads Overridable Function Fill(ByVal dataTable As DataSet2.Purchase_OrderDataTable) As Integer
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
        Public Overloads Overridable Function GetData() As DataSet2.Purchase_OrderDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Dim dataTable As DataSet2.Purchase_OrderDataTable = New DataSet2.Purchase_OrderDataTable()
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
    Public Class Client_MS_DTTableAdapter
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
            tableMapping.DataSetTable = "Client_MS_DT"
            tableMapping.ColumnMappings.Add("Line1", "Line1")
            tableMapping.ColumnMappings.Add("Line2", "Line2")
            tableMapping.ColumnMappings.Add("Line3", "Line3")
            tableMapping.ColumnMappings.Add("Consignment_Line1", "Consignment_Line1")
            tableMapping.ColumnMappings.Add("Consignment_Line2", "Consignment_Line2")
            tableMapping.ColumnMappings.Add("Logo_Small", "Logo_Small")
            tableMapping.ColumnMappings.Add("Logo_Big", "Logo_Big")
            tableMapping.ColumnMappings.Add("Client_ID", "Client_ID")
            tableMapping.ColumnMappings.Add("Company", "Company")
            tableMapping.ColumnMappings.Add("NAME", "NAME")
            tableMapping.ColumnMappings.Add("Account_Balance", "Account_Balance")
            tableMapping.ColumnMappings.Add("Account_Balance_Gold", "Account_Balance_Gold")
            tableMapping.ColumnMappings.Add("Balance", "Balance")
            tableMapping.ColumnMappings.Add("Balance_G", "Balance_G")
            tableMapping.ColumnMappings.Add("Date_From", "Date_From")
            tableMapping.ColumnMappings.Add("Date_To", "Date_To")
            tableMapping.ColumnMappings.Add("C_ID", "C_ID")
            tableMapping.ColumnMappings.Add("R_ID", "R_ID")
            tableMapping.ColumnMappings.Add("Brought_Forward", "Brought_Forward")
            tableMapping.ColumnMappings.Add("remarks", "remarks")
            tableMapping.ColumnMappings.Add("Entry_Date", "Entry_Date")
            tableMapping.ColumnMappings.Add("INV_REC", "INV_REC")
            tableMapping.ColumnMappings.Add("Debit", "Debit")
            tableMapping.ColumnMappings.Add("Credit", "Credit")
            tableMapping.ColumnMappings.Add("Balance_after", "Balance_after")
            tableMapping.ColumnMappings.Add("Debit_G", "Debit_G")
            tableMapping.ColumnMappings.Add("Credit_G", "Credit_G")
            tableMapping.ColumnMappings.Add("Balance_after_G", "Balance_after_G")
            tableMapping.ColumnMappings.Add("source", "source")
            tableMapping.ColumnMappings.Add("Designation", "Designation")
            tableMapping.ColumnMappings.Add("Notes", "Notes")
            Me._adapter.TableMappings.Add(tableMapping)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Private Sub InitConnection()
            Me._connection = New Global.System.Data.SqlClient.SqlConnection()
            Me._connection.ConnectionString = My.MySettings.Default.SyriLixConnectionString
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Private Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(0) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT        Display.Line1, Display.Line2, Display.Line3, Display.Consignment_Lin"& _ 
                "e1, Display.Consignment_Line2, Logo.Logo_Small, Logo.Logo_Big, Z_Statement.Client"& _ 
                "_ID, Z_Statement.Company, Z_Statement.NAME, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                         "& _ 
                "Z_Statement.Account_Balance, Z_Statement.Account_Balance_Gold, Z_Statement.Bala"& _ 
                "nce, Z_Statement.Balance_G, Z_Statement.Date_From, Z_Statement.Date_To, Z_Statem"& _ 
                "ent.C_ID, Z_Statement.R_ID, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                         Z_Statement.Brought_Forward, Z"& _ 
                "_Statement.remarks, Z_Statement_Details.Entry_Date, Z_Statement_Details.INV_REC,"& _ 
                " Z_Statement_Details.Debit, Z_Statement_Details.Credit, Z_Statement_Details.Bala"& _ 
                "nce_after, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                         Z_Statement_Details.Debit_G, Z_Statement_Details.Credit_"& _ 
                "G, Z_Statement_Details.Balance_after_G, Z_Statement_Details.source, Z_Statement_"& _ 
                "Details.Designation, Z_Statement_Details.Notes"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"FROM            Displa"& _ 
                "y CROSS JOIN"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                         Logo CROSS JOIN"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                    "& _ 
                "     Z_Statement CROSS JOIN"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                         Z_Statement_Details"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, true)>  _
        Public Overloads Overridable Function Fill(ByVal dataTable As DataSet2.Client_MS_DTDataTable) As Integer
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
        Public Overloads Overridable Function GetData() As DataSet2.Client_MS_DTDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Dim dataTable As DataSet2.Client_MS_DTDataTable = New DataSet2.Client_MS_DTDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
    End Class
    
End Namespace
