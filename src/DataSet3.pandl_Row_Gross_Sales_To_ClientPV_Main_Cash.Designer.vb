Option Strict Off
Option Explicit On

Partial Public Class DataSet3
    Inherits Global.System.Data.DataSet
    
    Partial Public Class pandlRow
        Inherits Global.System.Data.DataRow
        
        Private tablepandl As pandlDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablepandl = CType(Me.Table,pandlDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Gross_Sales() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablepandl.Gross_SalesColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Gross_Sales' in table 'pandl' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablepandl.Gross_SalesColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Sales_Returns() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablepandl.Sales_ReturnsColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Sales_Returns' in table 'pandl' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablepandl.Sales_ReturnsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Sales_Cost() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablepandl.Sales_CostColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Sales_Cost' in table 'pandl' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablepandl.Sales_CostColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Sales_Revenue() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablepandl.Sales_RevenueColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Sales_Revenue' in table 'pandl' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablepandl.Sales_RevenueColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Revenue_From_Gold_Purchases() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablepandl.Revenue_From_Gold_PurchasesColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Revenue_From_Gold_Purchases' in table 'pandl' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tablepandl.Revenue_From_Gold_PurchasesColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Revenue_From_Repairs() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablepandl.Revenue_From_RepairsColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Revenue_From_Repairs' in table 'pandl' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablepandl.Revenue_From_RepairsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Revenue_From_Services() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablepandl.Revenue_From_ServicesColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Revenue_From_Services' in table 'pandl' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablepandl.Revenue_From_ServicesColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Total_Visa_Charges() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablepandl.Total_Visa_ChargesColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Total_Visa_Charges' in table 'pandl' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablepandl.Total_Visa_ChargesColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Total_Expenses() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablepandl.Total_ExpensesColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Total_Expenses' in table 'pandl' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablepandl.Total_ExpensesColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property My_Net_Revenue() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablepandl.My_Net_RevenueColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'My_Net_Revenue' in table 'pandl' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablepandl.My_Net_RevenueColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Total_Gold_Sold() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablepandl.Total_Gold_SoldColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Total_Gold_Sold' in table 'pandl' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablepandl.Total_Gold_SoldColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Total_Gold_In_Stock() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablepandl.Total_Gold_In_StockColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Total_Gold_In_Stock' in table 'pandl' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablepandl.Total_Gold_In_StockColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Stock_Value() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablepandl.Stock_ValueColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Stock_Value' in table 'pandl' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablepandl.Stock_ValueColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Client_Pending_Balances() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablepandl.Client_Pending_BalancesColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Client_Pending_Balances' in table 'pandl' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablepandl.Client_Pending_BalancesColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Suppliers_Pending_Balances_Money() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablepandl.Suppliers_Pending_Balances_MoneyColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Suppliers_Pending_Balances_Money' in table 'pandl' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tablepandl.Suppliers_Pending_Balances_MoneyColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Suppliers_Pending_Balances_Gold() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablepandl.Suppliers_Pending_Balances_GoldColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Suppliers_Pending_Balances_Gold' in table 'pandl' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tablepandl.Suppliers_Pending_Balances_GoldColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Expense_Accounts_Pending_Balances() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablepandl.Expense_Accounts_Pending_BalancesColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Expense_Accounts_Pending_Balances' in table 'pandl' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tablepandl.Expense_Accounts_Pending_BalancesColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Date_From() As Date
            Get
                Try 
                    Return CType(Me(Me.tablepandl.Date_FromColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Date_From' in table 'pandl' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablepandl.Date_FromColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Date_To() As Date
            Get
                Try 
                    Return CType(Me(Me.tablepandl.Date_ToColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Date_To' in table 'pandl' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablepandl.Date_ToColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Warehouse() As String
            Get
                Try 
                    Return CType(Me(Me.tablepandl.WarehouseColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Warehouse' in table 'pandl' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablepandl.WarehouseColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Sales_After_Returns() As String
            Get
                Try 
                    Return CType(Me(Me.tablepandl.Sales_After_ReturnsColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Sales_After_Returns' in table 'pandl' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablepandl.Sales_After_ReturnsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Account_Main() As Double
            Get
                Try 
                    Return CType(Me(Me.tablepandl.Account_MainColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Account_Main' in table 'pandl' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablepandl.Account_MainColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Account_Secondary() As Double
            Get
                Try 
                    Return CType(Me(Me.tablepandl.Account_SecondaryColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Account_Secondary' in table 'pandl' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablepandl.Account_SecondaryColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Account_Cheques() As Double
            Get
                Try 
                    Return CType(Me(Me.tablepandl.Account_ChequesColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Account_Cheques' in table 'pandl' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablepandl.Account_ChequesColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property RV_Secondary_Cash() As Double
            Get
                Try 
                    Return CType(Me(Me.tablepandl.RV_Secondary_CashColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RV_Secondary_Cash' in table 'pandl' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablepandl.RV_Secondary_CashColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property RV_Main_Cash() As Double
            Get
                Try 
                    Return CType(Me(Me.tablepandl.RV_Main_CashColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RV_Main_Cash' in table 'pandl' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablepandl.RV_Main_CashColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property RV_Secondary_Visa() As Double
            Get
                Try 
                    Return CType(Me(Me.tablepandl.RV_Secondary_VisaColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RV_Secondary_Visa' in table 'pandl' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablepandl.RV_Secondary_VisaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property RV_Main_Visa() As Double
            Get
                Try 
                    Return CType(Me(Me.tablepandl.RV_Main_VisaColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RV_Main_Visa' in table 'pandl' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablepandl.RV_Main_VisaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property RV_Secondary_Cheques() As Double
            Get
                Try 
                    Return CType(Me(Me.tablepandl.RV_Secondary_ChequesColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RV_Secondary_Cheques' in table 'pandl' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablepandl.RV_Secondary_ChequesColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property RV_Main_Cheques() As Double
            Get
                Try 
                    Return CType(Me(Me.tablepandl.RV_Main_ChequesColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RV_Main_Cheques' in table 'pandl' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablepandl.RV_Main_ChequesColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property RV_Gold() As Double
            Get
                Try 
                    Return CType(Me(Me.tablepandl.RV_GoldColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RV_Gold' in table 'pandl' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablepandl.RV_GoldColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property PV_Main_Cash() As Double
            Get
                Try 
                    Return CType(Me(Me.tablepandl.PV_Main_CashColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PV_Main_Cash' in table 'pandl' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablepandl.PV_Main_CashColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property PV_Main_Cheques() As Double
            Get
                Try 
                    Return CType(Me(Me.tablepandl.PV_Main_ChequesColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PV_Main_Cheques' in table 'pandl' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablepandl.PV_Main_ChequesColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property PV_Secondary_Cash() As Double
            Get
                Try 
                    Return CType(Me(Me.tablepandl.PV_Secondary_CashColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PV_Secondary_Cash' in table 'pandl' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablepandl.PV_Secondary_CashColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property PV_Secondary_Cheques() As Double
            Get
                Try 
                    Return CType(Me(Me.tablepandl.PV_Secondary_ChequesColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PV_Secondary_Cheques' in table 'pandl' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablepandl.PV_Secondary_ChequesColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property PV_Gold() As Double
            Get
                Try 
                    Return CType(Me(Me.tablepandl.PV_GoldColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PV_Gold' in table 'pandl' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablepandl.PV_GoldColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property ClientPV_Main_Cash() As Double
            Get
                Try 
                    Return CType(Me(Me.tablepandl.ClientPV_Main_CashColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ClientPV_Main_Cash' in table 'pandl' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablepandl.ClientPV_Main_CashColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
