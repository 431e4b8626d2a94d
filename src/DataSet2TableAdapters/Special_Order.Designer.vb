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
    Public Class Special_Order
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
            tableMapping.DataSetTable = "Special_Order"
            tableMapping.ColumnMappings.Add("ID", "ID")
            tableMapping.ColumnMappings.Add("R_ID", "R_ID")
            tableMapping.ColumnMappings.Add("O_ID", "O_ID")
            tableMapping.ColumnMappings.Add("Description", "Description")
            tableMapping.ColumnMappings.Add("Price", "Price")
            tableMapping.ColumnMappings.Add("Qty", "Qty")
            tableMapping.ColumnMappings.Add("Total_Price", "Total_Price")
            tableMapping.ColumnMappings.Add("C_ID", "C_ID")
            tableMapping.ColumnMappings.Add("Client", "Client")
            tableMapping.ColumnMappings.Add("Entry_Date", "Entry_Date")
            tableMapping.ColumnMappings.Add("Subtotal", "Subtotal")
            tableMapping.ColumnMappings.Add("Discount", "Discount")
            tableMapping.ColumnMappings.Add("Total", "Total")
            tableMapping.ColumnMappings.Add("I_ID", "I_ID")
            tableMapping.ColumnMappings.Add("Total_Gold", "Total_Gold")
            tableMapping.ColumnMappings.Add("Total_LBP", "Total_LBP")
            tableMapping.ColumnMappings.Add("Client_Name", "Client_Name")
            tableMapping.ColumnMappings.Add("MOF", "MOF")
            tableMapping.ColumnMappings.Add("Invoice_Txt", "Invoice_Txt")
            tableMapping.ColumnMappings.Add("Phone", "Phone")
            tableMapping.ColumnMappings.Add("Address", "Address")
            tableMapping.ColumnMappings.Add("Balance_Usd", "Balance_Usd")
            tableMapping.ColumnMappings.Add("Balance_Gold", "Balance_Gold")
            tableMapping.ColumnMappings.Add("ref_number", "ref_number")
            tableMapping.ColumnMappings.Add("Weight_Gold", "Weight_Gold")
            tableMapping.ColumnMappings.Add("Weight_Diamond", "Weight_Diamond")
            tableMapping.ColumnMappings.Add("Labor", "Labor")
            tableMapping.ColumnMappings.Add("Extra_Labor", "Extra_Labor")
            tableMapping.ColumnMappings.Add("T_G_18K", "T_G_18K")
            tableMapping.ColumnMappings.Add("T_G_24K", "T_G_24K")
            tableMapping.ColumnMappings.Add("T_G_Labor", "T_G_Labor")
            tableMapping.ColumnMappings.Add("T_G_Total", "T_G_Total")
            tableMapping.ColumnMappings.Add("T_D_Ct", "T_D_Ct")
            tableMapping.ColumnMappings.Add("T_D_Price", "T_D_Price")
            tableMapping.ColumnMappings.Add("T_D_Stones", "T_D_Stones")
            tableMapping.ColumnMappings.Add("T_D_Setting", "T_D_Setting")
            tableMapping.ColumnMappings.Add("T_D_Total", "T_D_Total")
            tableMapping.ColumnMappings.Add("T_CS_Ct", "T_CS_Ct")
            tableMapping.ColumnMappings.Add("T_CS_Price", "T_CS_Price")
            tableMapping.ColumnMappings.Add("T_CS_Stones", "T_CS_Stones")
            tableMapping.ColumnMappings.Add("T_CS_Setting", "T_CS_Setting")
            tableMapping.ColumnMappings.Add("T_CS_Total", "T_CS_Total")
            tableMapping.ColumnMappings.Add("T_O_Pearl", "T_O_Pearl")
            tableMapping.ColumnMappings.Add("T_O_Matrix", "T_O_Matrix")
            tableMapping.ColumnMappings.Add("T_O_Other1", "T_O_Other1")
            tableMapping.ColumnMappings.Add("T_O_Other2", "T_O_Other2")
            tableMapping.ColumnMappings.Add("Total_USD", "Total_USD")
            tableMapping.ColumnMappings.Add("Total_Gold1", "Total_Gold1")
            tableMapping.ColumnMappings.Add("Expr1", "Expr1")
            tableMapping.ColumnMappings.Add("Expr2", "Expr2")
            tableMapping.ColumnMappings.Add("Expr3", "Expr3")
            tableMapping.ColumnMappings.Add("T_BD_Ct", "T_BD_Ct")
            tableMapping.ColumnMappings.Add("T_BD_Price", "T_BD_Price")
            tableMapping.ColumnMappings.Add("T_BD_Stones", "T_BD_Stones")
            tableMapping.ColumnMappings.Add("T_BD_Setting", "T_BD_Setting")
            tableMapping.ColumnMappings.Add("T_BD_Total", "T_BD_Total")
            tableMapping.ColumnMappings.Add("Logo_Small", "Logo_Small")
            tableMapping.ColumnMappings.Add("Logo_Big", "Logo_Big")
            tableMapping.ColumnMappings.Add("Line1", "Line1")
            tableMapping.ColumnMappings.Add("Line2", "Line2")
            tableMapping.ColumnMappings.Add("Line3", "Line3")
            tableMapping.ColumnMappings.Add("Consignment_Line1", "Consignment_Line1")
            tableMapping.ColumnMappings.Add("Consignment_Line2", "Consignment_Line2")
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
            Me._commandCollection(0).CommandText = "SELECT        Z_Special_Order_Invoice.ID, Z_Special_Order_Invoice.R_ID, Z_Special_Order_"& _ 
                "Invoice.O_ID, Z_Special_Order_Invoice.Description, Z_Special_Order_Invoice.Price"& _ 
                ", Z_Special_Order_Invoice.Qty, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                         Z_Special_Order_Inv"& _ 
                "oice.Total_Price, Z_Special_Order_Invoice.C_ID, Z_Special_Order_Invoice.Client, "& _ 
                "Z_Special_Order_Invoice.Entry_Date, Z_Special_Order_Invoice.Subtotal, Z_Special_O"& _ 
                "rder_Invoice.Discount, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                         Z_Special_Order_Invo"& _ 
                "ice.Total, Z_Special_Order_Invoice.I_ID, Z_Special_Order_Invoice.Total_Gold, Z_Sp"& _ 
                "ecial_Order_Invoice.Total_LBP, Z_Special_Order_Invoice.Client_Name, Z_Special_Or"& _ 
                "der_Invoice.MOF, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                         Z_Special_Order_Invoice"& _ 
                ".Invoice_Txt, Z_Special_Order_Invoice.Phone, Z_Special_Order_Invoice.Address, Z_S"& _ 
                "pecial_Order_Invoice.Balance_Usd, Z_Special_Order_Invoice.Balance_Gold, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "        "& _ 
                "                 Z_Special_Order_Invoice.ref_number, Z_Special_Order_Invoice.Weight_Gold"& _ 
                ", Z_Special_Order_Invoice.Weight_Diamond, Z_Special_Order_Invoice.Labor, Z_Specia"& _ 
                "l_Order_Invoice.Extra_Labor, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                         Z_Special_Order_Invo"& _ 
                "ice.T_G_18K, Z_Special_Order_Invoice.T_G_24K, Z_Special_Order_Invoice.T_G_Labor, "& _ 
                "Z_Special_Order_Invoice.T_G_Total, Z_Special_Order_Invoice.T_D_Ct, Z_Special_Ord"& _ 
                "er_Invoice.T_D_Price, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                         Z_Special_Order_Invo"& _ 
                "ice.T_D_Stones, Z_Special_Order_Invoice.T_D_Setting, Z_Special_Order_Invoice.T_D_"& _ 
                "Total, Z_Special_Order_Invoice.T_CS_Ct, Z_Special_Order_Invoice.T_CS_Price, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) &  _ 
                "                         Z_Special_Order_Invoice.T_CS_Stones, Z_Special_Order_Invoice.T_C"& _ 
                "S_Setting, Z_Special_Order_Invoice.T_CS_Total, Z_Special_Order_Invoice.T_O_Pearl"& _ 
                ", Z_Special_Order_Invoice.T_O_Matrix, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                         Z_Special_Order_Inv"& _ 
                "oice.T_O_Other1, Z_Special_Order_Invoice.T_O_Other2, Z_Special_Order_Invoice.Tota"& _ 
                "l_USD, Z_Special_Order_Invoice.Total_Gold1, Z_Special_Order_Invoice.Line1 AS Exp"& _ 
                "r1, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                         Z_Special_Order_Invoice.Line2 AS Expr2, Z_Spe"& _ 
                "cial_Order_Invoice.Line3 AS Expr3, Z_Special_Order_Invoice.T_BD_Ct, Z_Special_Ord"& _ 
                "er_Invoice.T_BD_Price, Z_Special_Order_Invoice.T_BD_Stones, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                 "& _ 
                "        Z_Special_Order_Invoice.T_BD_Setting, Z_Special_Order_Invoice.T_BD_Total, Di"& _ 
                "splay.*" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "FROM            Z_Special_Order_Invoice CROSS JOIN" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "              "& _ 
                "           Display"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, true)>  _
        Public Overloads Overridable Function Fill(ByVal dataTable As DataSet2.Special_OrderDataTable) As Integer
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
        Public Overloads Overridable Function GetData() As DataSet2.Special_OrderDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Dim dataTable As DataSet2.Special_OrderDataTable = New DataSet2.Special_OrderDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
    End Class
    
End Namespace
