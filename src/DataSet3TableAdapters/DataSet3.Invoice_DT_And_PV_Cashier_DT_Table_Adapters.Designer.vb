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
    Public Class Invoice_DTTableAdapter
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
            tableMapping.DataSetTable = "Invoice_DT"
            tableMapping.ColumnMappings.Add("Barcode", "Barcode")
            tableMapping.ColumnMappings.Add("Description", "Description")
            tableMapping.ColumnMappings.Add("Price", "Price")
            tableMapping.ColumnMappings.Add("Qty", "Qty")
            tableMapping.ColumnMappings.Add("Total_Price", "Total_Price")
            tableMapping.ColumnMappings.Add("Item_Discount", "Item_Discount")
            tableMapping.ColumnMappings.Add("Final_Price", "Final_Price")
            tableMapping.ColumnMappings.Add("Weight_Gold", "Weight_Gold")
            tableMapping.ColumnMappings.Add("Weight_Diamond_A", "Weight_Diamond_A")
            tableMapping.ColumnMappings.Add("Weight_Diamond_B", "Weight_Diamond_B")
            tableMapping.ColumnMappings.Add("Weight_SO", "Weight_SO")
            tableMapping.ColumnMappings.Add("Weight_String", "Weight_String")
            tableMapping.ColumnMappings.Add("image", "image")
            tableMapping.ColumnMappings.Add("Unit_Price", "Unit_Price")
            tableMapping.ColumnMappings.Add("Unit_Price_Equiv", "Unit_Price_Equiv")
            tableMapping.ColumnMappings.Add("Final_Price_Equiv", "Final_Price_Equiv")
            tableMapping.ColumnMappings.Add("Counter", "Counter")
            tableMapping.ColumnMappings.Add("VAT_Percentage", "VAT_Percentage")
            tableMapping.ColumnMappings.Add("VAT_Amount", "VAT_Amount")
            tableMapping.ColumnMappings.Add("Image_DB", "Image_DB")
            tableMapping.ColumnMappings.Add("Employee", "Employee")
            tableMapping.ColumnMappings.Add("Barcode2", "Barcode2")
            tableMapping.ColumnMappings.Add("Color", "Color")
            tableMapping.ColumnMappings.Add("Stock_Type", "Stock_Type")
            tableMapping.ColumnMappings.Add("Remarks", "Remarks")
            tableMapping.ColumnMappings.Add("Clarity", "Clarity")
            tableMapping.ColumnMappings.Add("Stone_Color", "Stone_Color")
            tableMapping.ColumnMappings.Add("Cut", "Cut")
            tableMapping.ColumnMappings.Add("Certificate_Type", "Certificate_Type")
            tableMapping.ColumnMappings.Add("Certificate_Number", "Certificate_Number")
            tableMapping.ColumnMappings.Add("Dimensions", "Dimensions")
            tableMapping.ColumnMappings.Add("Weight_995", "Weight_995")
            tableMapping.ColumnMappings.Add("G_Tagged_Weight_Gold", "G_Tagged_Weight_Gold")
            tableMapping.ColumnMappings.Add("Name", "Name")
            tableMapping.ColumnMappings.Add("Entry_Date", "Entry_Date")
            tableMapping.ColumnMappings.Add("Invoice_id", "Invoice_id")
            tableMapping.ColumnMappings.Add("Subtotal", "Subtotal")
            tableMapping.ColumnMappings.Add("Discount", "Discount")
            tableMapping.ColumnMappings.Add("Total", "Total")
            tableMapping.ColumnMappings.Add("C_ID", "C_ID")
            tableMapping.ColumnMappings.Add("Client_Name", "Client_Name")
            tableMapping.ColumnMappings.Add("MOF", "MOF")
            tableMapping.ColumnMappings.Add("Invoice_txt", "Invoice_txt")
            tableMapping.ColumnMappings.Add("Phone", "Phone")
            tableMapping.ColumnMappings.Add("Address", "Address")
            tableMapping.ColumnMappings.Add("Total_LBP", "Total_LBP")
            tableMapping.ColumnMappings.Add("Total_USD", "Total_USD")
            tableMapping.ColumnMappings.Add("I_ID", "I_ID")
            tableMapping.ColumnMappings.Add("balance_usd", "balance_usd")
            tableMapping.ColumnMappings.Add("balance_Gold", "balance_Gold")
            tableMapping.ColumnMappings.Add("O_ID", "O_ID")
            tableMapping.ColumnMappings.Add("Price1", "Price1")
            tableMapping.ColumnMappings.Add("Total_Price1", "Total_Price1")
            tableMapping.ColumnMappings.Add("Client", "Client")
            tableMapping.ColumnMappings.Add("Balance", "Balance")
            tableMapping.ColumnMappings.Add("Total_Equiv", "Total_Equiv")
            tableMapping.ColumnMappings.Add("Invoice_Text", "Invoice_Text")
            tableMapping.ColumnMappings.Add("Invoice_Text1", "Invoice_Text1")
            tableMapping.ColumnMappings.Add("Counter1", "Counter1")
            tableMapping.ColumnMappings.Add("Gold_Ounce", "Gold_Ounce")
            tableMapping.ColumnMappings.Add("Total_Tax", "Total_Tax")
            tableMapping.ColumnMappings.Add("Total_TTC", "Total_TTC")
            tableMapping.ColumnMappings.Add("Invoice_Remarks", "Invoice_Remarks")
            tableMapping.ColumnMappings.Add("Payment_Method", "Payment_Method")
            tableMapping.ColumnMappings.Add("Client_Balance", "Client_Balance")
            tableMapping.ColumnMappings.Add("Total_Gold", "Total_Gold")
            tableMapping.ColumnMappings.Add("Total_Tax_Equivalent", "Total_Tax_Equivalent")
            tableMapping.ColumnMappings.Add("VAT_Exchange_Rate", "VAT_Exchange_Rate")
            tableMapping.ColumnMappings.Add("VAT_Equivalent", "VAT_Equivalent")
            tableMapping.ColumnMappings.Add("Invoice_Number_Barcode", "Invoice_Number_Barcode")
            tableMapping.ColumnMappings.Add("Balance_Before", "Balance_Before")
            tableMapping.ColumnMappings.Add("Balance_Before_Gold", "Balance_Before_Gold")
            tableMapping.ColumnMappings.Add("Balance_After", "Balance_After")
            tableMapping.ColumnMappings.Add("Balance_After_Gold", "Balance_After_Gold")
            tableMapping.ColumnMappings.Add("Logo_Small", "Logo_Small")
            tableMapping.ColumnMappings.Add("Logo_Big", "Logo_Big")
            tableMapping.ColumnMappings.Add("Logo_Small1", "Logo_Small1")
            tableMapping.ColumnMappings.Add("Logo_Big1", "Logo_Big1")
            tableMapping.ColumnMappings.Add("Line1", "Line1")
            tableMapping.ColumnMappings.Add("Line2", "Line2")
            tableMapping.ColumnMappings.Add("Line3", "Line3")
            tableMapping.ColumnMappings.Add("Consignment_Line1", "Consignment_Line1")
            tableMapping.ColumnMappings.Add("Consignment_Line2", "Consignment_Line2")
            tableMapping.ColumnMappings.Add("Location", "Location")
            tableMapping.ColumnMappings.Add("Category", "Category")
            tableMapping.ColumnMappings.Add("Source", "Source")
            tableMapping.ColumnMappings.Add("Employee1", "Employee1")
            tableMapping.ColumnMappings.Add("Warehouse", "Warehouse")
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
            Me._commandCollection(0).CommandText = "select * from Z_Invoice_Details ZZ, Z_Invoice Z ,Logo,Display "
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, true)>  _
        Public Overloads Overridable Function Fill(ByVal dataTable As DataSet3.Invoice_DTDataTable) As Integer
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
        Public Overloads Overridable Function GetData() As DataSet3.Invoice_DTDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Dim dataTable As DataSet3.Invoice_DTDataTable = New DataSet3.Invoice_DTDataTable()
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
    Public Class PV_Cashier_DTTableAdapter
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
            tableMapping.DataSetTable = "PV_Cashier_DT"
            tableMapping.ColumnMappings.Add("Entry_Date", "Entry_Date")
            tableMapping.ColumnMappings.Add("Value_Date", "Value_Date")
            tableMapping.ColumnMappings.Add("PV_id", "PV_id")
            tableMapping.ColumnMappings.Add("RV_id", "RV_id")
            tableMapping.ColumnMappings.Add("Total_USD", "Total_USD")
            tableMapping.ColumnMappings.Add("Total_Gold", "Total_Gold")
            tableMapping.ColumnMappings.Add("S_ID", "S_ID")
            tableMapping.ColumnMappings.Add("C_ID", "C_ID")
            tableMapping.ColumnMappings.Add("Name", "Name")
            tableMapping.ColumnMappings.Add("MOF", "MOF")
            tableMapping.ColumnMappings.Add("Invoice_txt", "Invoice_txt")
            tableMapping.ColumnMappings.Add("Phone", "Phone")
            tableMapping.ColumnMappings.Add("Address", "Address")
            tableMapping.ColumnMappings.Add("Balance_USD", "Balance_USD")
            tableMapping.ColumnMappings.Add("balance_Gold", "balance_Gold")
            tableMapping.ColumnMappings.Add("Description", "Description")
            tableMapping.ColumnMappings.Add("Amount_Gold", "Amount_Gold")
            tableMapping.ColumnMappings.Add("Amount_USD", "Amount_USD")
            tableMapping.ColumnMappings.Add("Amount_LBP", "Amount_LBP")
            tableMapping.ColumnMappings.Add("Rate", "Rate")
            tableMapping.ColumnMappings.Add("Total_Amount", "Total_Amount")
            tableMapping.ColumnMappings.Add("Payment_Type", "Payment_Type")
            tableMapping.ColumnMappings.Add("Bank", "Bank")
            tableMapping.ColumnMappings.Add("Cheque_Number", "Cheque_Number")
            tableMapping.ColumnMappings.Add("Cash_Date", "Cash_Date")
            tableMapping.ColumnMappings.Add("Credit_Card_Type", "Credit_Card_Type")
            tableMapping.ColumnMappings.Add("Account", "Account")
            tableMapping.ColumnMappings.Add("Logo_Small", "Logo_Small")
            tableMapping.ColumnMappings.Add("Logo_Big", "Logo_Big")
            tableMapping.ColumnMappings.Add("Line1", "Line1")
            tableMapping.ColumnMappings.Add("Line2", "Line2")
            tableMapping.ColumnMappings.Add("Line3", "Line3")
            tableMapping.ColumnMappings.Add("Consignment_Line1", "Consignment_Line1")
            tableMapping.ColumnMappings.Add("Consignment_Line2", "Consignment_Line2")
            tableMapping.ColumnMappings.Add("Remarks", "Remarks")
            tableMapping.ColumnMappings.Add("Employee", "Employee")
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
            Me._commandCollection(0).CommandText = "SELECT Z_Receipt_Manager.Entry_Date, Z_Receipt_Manager.Value_Date, Z_Receipt_Ma"& _ 
                "nager.PV_id, Z_Receipt_Manager.RV_id, Z_Receipt_Manager.Total_USD, Z_Receipt_Ma"& _ 
                "nager.Total_Gold, Z_Receipt_Manager.S_ID, " &Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                  Z_Receipt_Manager.C_ID, Z_R"& _ 
                "eceipt_Manager.Name, Z_Receipt_Manager.MOF, Z_Receipt_Manager.Invoice_txt, Z_Rec"& _ 
                "eipt_Manager.Phone, Z_Receipt_Manager.Address, Z_Receipt_Manager.Balance_USD, " &Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                  Z_Re"& _ 
                "ceipt_Manager.balance_Gold, Z_Receipt_Details_Manager.Description, Z_Receipt_De"& _ 
                "tails_Manager.Amount_Gold, Z_Receipt_Details_Manager.Amount_USD, Z_Receipt_Detai"& _ 
                "ls_Manager.Amount_LBP, " &Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                  Z_Receipt_Details_Manager.Rate, Z_Receipt_Detail"& _ 
                "s_Manager.Total_Amount, Z_Receipt_Details_Manager.Payment_Type, Z_Receipt_Detail"& _ 
                "s_Manager.Bank, Z_Receipt_Details_Manager.Cheque_Number, " &Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                  Z_Receipt_Details_"& _ 
                "Manager.Cash_Date, Z_Receipt_Details_Manager.Credit_Card_Type, Z_Receipt_Details"& _ 
                "_Manager.Account, Display.Logo_Small, Display.Logo_Big, Display.Line1, Display.L"& _ 
                "ine2, Display.Line3, " &Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                  Display.Consignment_Line1, Display.Consignment_"& _ 
                "Line2, Z_Receipt_Manager.Remarks, Z_Receipt_Manager.Employee"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"FROM     Z_Receipt_Details_Manag"& _ 
                "er CROSS JOIN" &Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                  Z_Receipt_Manager CROSS JOIN"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                  Di"& _ 
                "splay"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, true)>  _
        Public Overloads Overridable Function Fill(ByVal dataTable As DataSet3.PV_Cashier_DTDataTable) As Integer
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
        Public Overloads Overridable Function GetData() As DataSet3.PV_Cashier_DTDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Dim dataTable As DataSet3.PV_Cashier_DTDataTable = New DataSet3.PV_Cashier_DTDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
    End Class
    
End Namespace
