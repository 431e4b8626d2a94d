Option Strict Off
Option Explicit On

Partial Public Class DataSet3
    Inherits Global.System.Data.DataSet
    
    Partial Public Class Purchase_OrderRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property OD_Stones_Qty() As String
            Get
                Try 
                    Return CType(Me(Me.tablePurchase_Order.OD_Stones_QtyColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OD_Stones_Qty' in table 'Purchase_Order' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchase_Order.OD_Stones_QtyColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property CS_Carat() As String
            Get
                Try 
                    Return CType(Me(Me.tablePurchase_Order.CS_CaratColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CS_Carat' in table 'Purchase_Order' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchase_Order.CS_CaratColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property CS_Stones_Qty() As String
            Get
                Try 
                    Return CType(Me(Me.tablePurchase_Order.CS_Stones_QtyColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CS_Stones_Qty' in table 'Purchase_Order' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchase_Order.CS_Stones_QtyColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property T_Equivalent_Gold_18K() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablePurchase_Order.T_Equivalent_Gold_18KColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'T_Equivalent_Gold_18K' in table 'Purchase_Order' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchase_Order.T_Equivalent_Gold_18KColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property T_Equivalent_Silver_952() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablePurchase_Order.T_Equivalent_Silver_952Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'T_Equivalent_Silver_952' in table 'Purchase_Order' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchase_Order.T_Equivalent_Silver_952Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property T_Total_Labor() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablePurchase_Order.T_Total_LaborColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'T_Total_Labor' in table 'Purchase_Order' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchase_Order.T_Total_LaborColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property T_Total_Diamonds_Stones() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablePurchase_Order.T_Total_Diamonds_StonesColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'T_Total_Diamonds_Stones' in table 'Purchase_Order' is DBNull."& _ 
                            "", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchase_Order.T_Total_Diamonds_StonesColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property T_Overall_Cost() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablePurchase_Order.T_Overall_CostColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'T_Overall_Cost' in table 'Purchase_Order' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchase_Order.T_Overall_CostColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property T_Total_Cost() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablePurchase_Order.T_Total_CostColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'T_Total_Cost' in table 'Purchase_Order' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchase_Order.T_Total_CostColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property T_Profit_Percentage() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablePurchase_Order.T_Profit_PercentageColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'T_Profit_Percentage' in table 'Purchase_Order' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchase_Order.T_Profit_PercentageColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property T_Total_Selling() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablePurchase_Order.T_Total_SellingColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'T_Total_Selling' in table 'Purchase_Order' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchase_Order.T_Total_SellingColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property MD_Carat_Price() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablePurchase_Order.MD_Carat_PriceColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MD_Carat_Price' in table 'Purchase_Order' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchase_Order.MD_Carat_PriceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property OD_Carat_Price() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablePurchase_Order.OD_Carat_PriceColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OD_Carat_Price' in table 'Purchase_Order' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchase_Order.OD_Carat_PriceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property CS_Carat_Price() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablePurchase_Order.CS_Carat_PriceColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CS_Carat_Price' in table 'Purchase_Order' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchase_Order.CS_Carat_PriceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Prefix1() As String
            Get
                Try 
                    Return CType(Me(Me.tablePurchase_Order.Prefix1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Prefix1' in table 'Purchase_Order' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchase_Order.Prefix1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Prefix2() As String
            Get
                Try 
                    Return CType(Me(Me.tablePurchase_Order.Prefix2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Prefix2' in table 'Purchase_Order' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchase_Order.Prefix2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Prefix3() As String
            Get
                Try 
                    Return CType(Me(Me.tablePurchase_Order.Prefix3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Prefix3' in table 'Purchase_Order' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchase_Order.Prefix3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property T_Polish() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablePurchase_Order.T_PolishColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'T_Polish' in table 'Purchase_Order' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchase_Order.T_PolishColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property T_Settings() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablePurchase_Order.T_SettingsColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'T_Settings' in table 'Purchase_Order' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchase_Order.T_SettingsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property T_Other1() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablePurchase_Order.T_Other1Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'T_Other1' in table 'Purchase_Order' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchase_Order.T_Other1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property T_Other2() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablePurchase_Order.T_Other2Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'T_Other2' in table 'Purchase_Order' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchase_Order.T_Other2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Remarks() As String
            Get
                Try 
                    Return CType(Me(Me.tablePurchase_Order.RemarksColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Remarks' in table 'Purchase_Order' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchase_Order.RemarksColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property warehouse() As String
            Get
                Try 
                    Return CType(Me(Me.tablePurchase_Order.warehouseColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'warehouse' in table 'Purchase_Order' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchase_Order.warehouseColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property MD_Specs() As String
            Get
                Try 
                    Return CType(Me(Me.tablePurchase_Order.MD_SpecsColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MD_Specs' in table 'Purchase_Order' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchase_Order.MD_SpecsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property OD_Specs() As String
            Get
                Try 
                    Return CType(Me(Me.tablePurchase_Order.OD_SpecsColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OD_Specs' in table 'Purchase_Order' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchase_Order.OD_SpecsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property CS_Specs() As String
            Get
                Try 
                    Return CType(Me(Me.tablePurchase_Order.CS_SpecsColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CS_Specs' in table 'Purchase_Order' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchase_Order.CS_SpecsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Existing_Barcode_Flag() As String
            Get
                Try 
                    Return CType(Me(Me.tablePurchase_Order.Existing_Barcode_FlagColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Existing_Barcode_Flag' in table 'Purchase_Order' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchase_Order.Existing_Barcode_FlagColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Labor_Gram_A() As String
            Get
                Try 
                    Return CType(Me(Me.tablePurchase_Order.Labor_Gram_AColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Labor_Gram_A' in table 'Purchase_Order' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchase_Order.Labor_Gram_AColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Labor_Gram_B() As String
            Get
                Try 
                    Return CType(Me(Me.tablePurchase_Order.Labor_Gram_BColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Labor_Gram_B' in table 'Purchase_Order' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchase_Order.Labor_Gram_BColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property FL() As String
            Get
                Try 
                    Return CType(Me(Me.tablePurchase_Order.FLColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FL' in table 'Purchase_Order' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchase_Order.FLColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Finish_Cut() As String
            Get
                Try 
                    Return CType(Me(Me.tablePurchase_Order.Finish_CutColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Finish_Cut' in table 'Purchase_Order' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchase_Order.Finish_CutColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Shades() As String
            Get
                Try 
                    Return CType(Me(Me.tablePurchase_Order.ShadesColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Shades' in table 'Purchase_Order' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchase_Order.ShadesColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Finish_Polish() As String
            Get
                Try 
                    Return CType(Me(Me.tablePurchase_Order.Finish_PolishColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Finish_Polish' in table 'Purchase_Order' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchase_Order.Finish_PolishColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Finish_Symmetry() As String
            Get
                Try 
                    Return CType(Me(Me.tablePurchase_Order.Finish_SymmetryColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Finish_Symmetry' in table 'Purchase_Order' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchase_Order.Finish_SymmetryColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property NoStones_Flag() As String
            Get
                Try 
                    Return CType(Me(Me.tablePurchase_Order.NoStones_FlagColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NoStones_Flag' in table 'Purchase_Order' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchase_Order.NoStones_FlagColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Shape_Directory() As String
            Get
                Try 
                    Return CType(Me(Me.tablePurchase_Order.Shape_DirectoryColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Shape_Directory' in table 'Purchase_Order' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchase_Order.Shape_DirectoryColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property External_URL() As String
            Get
                Try 
                    Return CType(Me(Me.tablePurchase_Order.External_URLColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'External_URL' in table 'Purchase_Order' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchase_Order.External_URLColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
