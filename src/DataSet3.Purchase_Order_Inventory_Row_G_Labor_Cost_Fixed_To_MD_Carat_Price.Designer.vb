Option Strict Off
Option Explicit On

Partial Public Class DataSet3
    Inherits Global.System.Data.DataSet
    
    Partial Public Class Purchase_Order_InventoryRow
        Inherits Global.System.Data.DataRow
        
        Private tablePurchase_Order_Inventory As Purchase_Order_InventoryDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property G_Labor_Cost_Fixed() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablePurchase_Order_Inventory.G_Labor_Cost_FixedColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'G_Labor_Cost_Fixed' in table 'Purchase_Order_Inventory' is D"& _ 
                            "BNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchase_Order_Inventory.G_Labor_Cost_FixedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property G_Labor_Cost_Price() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablePurchase_Order_Inventory.G_Labor_Cost_PriceColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'G_Labor_Cost_Price' in table 'Purchase_Order_Inventory' is "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchase_Order_Inventory.G_Labor_Cost_PriceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property G_Labor_Selling_Fixed() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablePurchase_Order_Inventory.G_Labor_Selling_FixedColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'G_Labor_Selling_Fixed' in table 'Purchase_Order_Inventory' i"& _ 
                            "s DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchase_Order_Inventory.G_Labor_Selling_FixedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property G_Labor_Selling_Price() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablePurchase_Order_Inventory.G_Labor_Selling_PriceColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'G_Labor_Selling_Price' in table 'Purchase_Order_Inventory' is"& _ 
                            " DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchase_Order_Inventory.G_Labor_Selling_PriceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property G_Set_Pieces() As String
            Get
                Try 
                    Return CType(Me(Me.tablePurchase_Order_Inventory.G_Set_PiecesColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'G_Set_Pieces' in table 'Purchase_Order_Inventory' is DBNull."& _ 
                            "", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchase_Order_Inventory.G_Set_PiecesColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property G_Margin_Profit() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablePurchase_Order_Inventory.G_Margin_ProfitColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'G_Margin_Profit' in table 'Purchase_Order_Inventory' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchase_Order_Inventory.G_Margin_ProfitColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property MD_Carat() As String
            Get
                Try 
                    Return CType(Me(Me.tablePurchase_Order_Inventory.MD_CaratColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MD_Carat' in table 'Purchase_Order_Inventory' is DBNull."& _ 
                            "", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchase_Order_Inventory.MD_CaratColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property MD_Stones_Qty() As String
            Get
                Try 
                    Return CType(Me(Me.tablePurchase_Order_Inventory.MD_Stones_QtyColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MD_Stones_Qty' in table 'Purchase_Order_Inventory' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchase_Order_Inventory.MD_Stones_QtyColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property OD_Carat() As String
            Get
                Try 
                    Return CType(Me(Me.tablePurchase_Order_Inventory.OD_CaratColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OD_Carat' in table 'Purchase_Order_Inventory' is DBNull."& _ 
                            "", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchase_Order_Inventory.OD_CaratColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property OD_Stones_Qty() As String
            Get
                Try 
                    Return CType(Me(Me.tablePurchase_Order_Inventory.OD_Stones_QtyColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OD_Stones_Qty' in table 'Purchase_Order_Inventory' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchase_Order_Inventory.OD_Stones_QtyColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property CS_Carat() As String
            Get
                Try 
                    Return CType(Me(Me.tablePurchase_Order_Inventory.CS_CaratColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CS_Carat' in table 'Purchase_Order_Inventory' is DBNull."& _ 
                            "", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchase_Order_Inventory.CS_CaratColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property CS_Stones_Qty() As String
            Get
                Try 
                    Return CType(Me(Me.tablePurchase_Order_Inventory.CS_Stones_QtyColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CS_Stones_Qty' in table 'Purchase_Order_Inventory' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchase_Order_Inventory.CS_Stones_QtyColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property T_Equivalent_Gold_18K() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablePurchase_Order_Inventory.T_Equivalent_Gold_18KColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'T_Equivalent_Gold_18K' in table 'Purchase_Order_Inventory' "& _ 
                            "is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchase_Order_Inventory.T_Equivalent_Gold_18KColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property T_Equivalent_Silver_952() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablePurchase_Order_Inventory.T_Equivalent_Silver_952Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'T_Equivalent_Silver_952' in table 'Purchase_Order_Inventory"& _ 
                            "' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchase_Order_Inventory.T_Equivalent_Silver_952Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property T_Total_Labor() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablePurchase_Order_Inventory.T_Total_LaborColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'T_Total_Labor' in table 'Purchase_Order_Inventory' is DBNull."& _ 
                            "", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchase_Order_Inventory.T_Total_LaborColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property T_Total_Diamonds_Stones() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablePurchase_Order_Inventory.T_Total_Diamonds_StonesColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'T_Total_Diamonds_Stones' in table 'Purchase_Order_Inventory"& _ 
                            "' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchase_Order_Inventory.T_Total_Diamonds_StonesColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property T_Overall_Cost() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablePurchase_Order_Inventory.T_Overall_CostColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'T_Overall_Cost' in table 'Purchase_Order_Inventory' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchase_Order_Inventory.T_Overall_CostColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property T_Total_Cost() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablePurchase_Order_Inventory.T_Total_CostColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'T_Total_Cost' in table 'Purchase_Order_Inventory' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchase_Order_Inventory.T_Total_CostColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property T_Profit_Percentage() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablePurchase_Order_Inventory.T_Profit_PercentageColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'T_Profit_Percentage' in table 'Purchase_Order_Inventory' is"& _ 
                            " DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchase_Order_Inventory.T_Profit_PercentageColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property T_Total_Selling() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablePurchase_Order_Inventory.T_Total_SellingColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'T_Total_Selling' in table 'Purchase_Order_Inventory' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchase_Order_Inventory.T_Total_SellingColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property T_Ounce() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablePurchase_Order_Inventory.T_OunceColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'T_Ounce' in table 'Purchase_Order_Inventory' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchase_Order_Inventory.T_OunceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property POD_ID() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablePurchase_Order_Inventory.POD_IDColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'POD_ID' in table 'Purchase_Order_Inventory' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchase_Order_Inventory.POD_IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property PO_ID() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablePurchase_Order_Inventory.PO_IDColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PO_ID' in table 'Purchase_Order_Inventory' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchase_Order_Inventory.PO_IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Qty() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablePurchase_Order_Inventory.QtyColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Qty' in table 'Purchase_Order_Inventory' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchase_Order_Inventory.QtyColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Return_Flag() As String
            Get
                Try 
                    Return CType(Me(Me.tablePurchase_Order_Inventory.Return_FlagColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Return_Flag' in table 'Purchase_Order_Inventory' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchase_Order_Inventory.Return_FlagColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property delete_by() As String
            Get
                Try 
                    Return CType(Me(Me.tablePurchase_Order_Inventory.delete_byColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'delete_by' in table 'Purchase_Order_Inventory' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchase_Order_Inventory.delete_byColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Counter() As String
            Get
                Try 
                    Return CType(Me(Me.tablePurchase_Order_Inventory.CounterColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Counter' in table 'Purchase_Order_Inventory' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchase_Order_Inventory.CounterColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Employee() As String
            Get
                Try 
                    Return CType(Me(Me.tablePurchase_Order_Inventory.EmployeeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Employee' in table 'Purchase_Order_Inventory' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchase_Order_Inventory.EmployeeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Last_Modified() As Date
            Get
                Try 
                    Return CType(Me(Me.tablePurchase_Order_Inventory.Last_ModifiedColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Last_Modified' in table 'Purchase_Order_Inventory' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchase_Order_Inventory.Last_ModifiedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Gold_Ounce() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablePurchase_Order_Inventory.Gold_OunceColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Gold_Ounce' in table 'Purchase_Order_Inventory' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchase_Order_Inventory.Gold_OunceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Silver_Ounce() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablePurchase_Order_Inventory.Silver_OunceColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Silver_Ounce' in table 'Purchase_Order_Inventory' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchase_Order_Inventory.Silver_OunceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Highlight() As String
            Get
                Try 
                    Return CType(Me(Me.tablePurchase_Order_Inventory.HighlightColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Highlight' in table 'Purchase_Order_Inventory' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchase_Order_Inventory.HighlightColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Fixed_Cost_Price() As String
            Get
                Try 
                    Return CType(Me(Me.tablePurchase_Order_Inventory.Fixed_Cost_PriceColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Fixed_Cost_Price' in table 'Purchase_Order_Inventory' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchase_Order_Inventory.Fixed_Cost_PriceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Qty_Inv() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablePurchase_Order_Inventory.Qty_InvColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Qty_Inv' in table 'Purchase_Order_Inventory' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchase_Order_Inventory.Qty_InvColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property MD_Carat_Price() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablePurchase_Order_Inventory.MD_Carat_PriceColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MD_Carat_Price' in table 'Purchase_Order_Inventory' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchase_Order_Inventory.MD_Carat_PriceColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
