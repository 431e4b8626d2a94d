Option Strict Off
Option Explicit On

Partial Public Class DataSet3
    Inherits Global.System.Data.DataSet
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class Purchase_OrderRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property External_Ref_Number() As String
            Get
                Try 
                    Return CType(Me(Me.tablePurchase_Order.External_Ref_NumberColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'External_Ref_Number' in table 'Purchase_Order' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchase_Order.External_Ref_NumberColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Platinum_Ounce() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablePurchase_Order.Platinum_OunceColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Platinum_Ounce' in table 'Purchase_Order' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchase_Order.Platinum_OunceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property T_Equivalent_Platinum() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablePurchase_Order.T_Equivalent_PlatinumColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'T_Equivalent_Platinum' in table 'Purchase_Order' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchase_Order.T_Equivalent_PlatinumColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Collection() As String
            Get
                Try 
                    Return CType(Me(Me.tablePurchase_Order.CollectionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Collection' in table 'Purchase_Order' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchase_Order.CollectionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Model() As String
            Get
                Try 
                    Return CType(Me(Me.tablePurchase_Order.ModelColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Model' in table 'Purchase_Order' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchase_Order.ModelColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Shopify_Product_ID() As String
            Get
                Try 
                    Return CType(Me(Me.tablePurchase_Order.Shopify_Product_IDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Shopify_Product_ID' in table 'Purchase_Order' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchase_Order.Shopify_Product_IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Shopify_Variant_ID() As String
            Get
                Try 
                    Return CType(Me(Me.tablePurchase_Order.Shopify_Variant_IDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Shopify_Variant_ID' in table 'Purchase_Order' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchase_Order.Shopify_Variant_IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Image_DB() As Byte()
            Get
                Try 
                    Return CType(Me(Me.tablePurchase_Order.Image_DBColumn),Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Image_DB' in table 'Purchase_Order' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchase_Order.Image_DBColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Secondary_Currency_Flag() As String
            Get
                Try 
                    Return CType(Me(Me.tablePurchase_Order.Secondary_Currency_FlagColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Secondary_Currency_Flag' in table 'Purchase_Order' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchase_Order.Secondary_Currency_FlagColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property T_Other3() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablePurchase_Order.T_Other3Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'T_Other3' in table 'Purchase_Order' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchase_Order.T_Other3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property T_Other4() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablePurchase_Order.T_Other4Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'T_Other4' in table 'Purchase_Order' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchase_Order.T_Other4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property T_Other5() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablePurchase_Order.T_Other5Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'T_Other5' in table 'Purchase_Order' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchase_Order.T_Other5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property T_Other6() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablePurchase_Order.T_Other6Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'T_Other6' in table 'Purchase_Order' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchase_Order.T_Other6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property T_Other7() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablePurchase_Order.T_Other7Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'T_Other7' in table 'Purchase_Order' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchase_Order.T_Other7Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Default_Discount() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablePurchase_Order.Default_DiscountColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Default_Discount' in table 'Purchase_Order' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchase_Order.Default_DiscountColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Dimension_Length() As String
            Get
                Try 
                    Return CType(Me(Me.tablePurchase_Order.Dimension_LengthColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Dimension_Length' in table 'Purchase_Order' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchase_Order.Dimension_LengthColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Dimension_Width() As String
            Get
                Try 
                    Return CType(Me(Me.tablePurchase_Order.Dimension_WidthColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Dimension_Width' in table 'Purchase_Order' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchase_Order.Dimension_WidthColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Dimension_Depth() As String
            Get
                Try 
                    Return CType(Me(Me.tablePurchase_Order.Dimension_DepthColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Dimension_Depth' in table 'Purchase_Order' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchase_Order.Dimension_DepthColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Dimensions() As String
            Get
                Try 
                    Return CType(Me(Me.tablePurchase_Order.DimensionsColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Dimensions' in table 'Purchase_Order' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchase_Order.DimensionsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Dimensions1() As String
            Get
                Try 
                    Return CType(Me(Me.tablePurchase_Order.Dimensions1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Dimensions1' in table 'Purchase_Order' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchase_Order.Dimensions1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Dimensions2() As String
            Get
                Try 
                    Return CType(Me(Me.tablePurchase_Order.Dimensions2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Dimensions2' in table 'Purchase_Order' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchase_Order.Dimensions2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Dimensions3() As String
            Get
                Try 
                    Return CType(Me(Me.tablePurchase_Order.Dimensions3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Dimensions3' in table 'Purchase_Order' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchase_Order.Dimensions3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property T_Profit_Percentage_WS() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablePurchase_Order.T_Profit_Percentage_WSColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'T_Profit_Percentage_WS' in table 'Purchase_Order' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchase_Order.T_Profit_Percentage_WSColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property T_Total_Selling_WS() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablePurchase_Order.T_Total_Selling_WSColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'T_Total_Selling_WS' in table 'Purchase_Order' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchase_Order.T_Total_Selling_WSColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Total_Weight_Gold_995() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablePurchase_Order.Total_Weight_Gold_995Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Total_Weight_Gold_995' in table 'Purchase_Order' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchase_Order.Total_Weight_Gold_995Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Sell_Stone_Per_Piece() As String
            Get
                Try 
                    Return CType(Me(Me.tablePurchase_Order.Sell_Stone_Per_PieceColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Sell_Stone_Per_Piece' in table 'Purchase_Order' is DBNull."& _ 
                            "", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchase_Order.Sell_Stone_Per_PieceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Virtual_Cost_Price() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablePurchase_Order.Virtual_Cost_PriceColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Virtual_Cost_Price' in table 'Purchase_Order' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchase_Order.Virtual_Cost_PriceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Virtual_Cost_Perecentage() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablePurchase_Order.Virtual_Cost_PerecentageColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Virtual_Cost_Perecentage' in table 'Purchase_Order' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchase_Order.Virtual_Cost_PerecentageColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Unit() As String
            Get
                Try 
                    Return CType(Me(Me.tablePurchase_Order.UnitColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Unit' in table 'Purchase_Order' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchase_Order.UnitColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Parcel() As String
            Get
                Try 
                    Return CType(Me(Me.tablePurchase_Order.ParcelColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Parcel' in table 'Purchase_Order' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchase_Order.ParcelColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Weight_Before_Loss() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablePurchase_Order.Weight_Before_LossColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Weight_Before_Loss' in table 'Purchase_Order' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchase_Order.Weight_Before_LossColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Entry_Date1() As Date
            Get
                Try 
                    Return CType(Me(Me.tablePurchase_Order.Entry_Date1Column),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Entry_Date1' in table 'Purchase_Order' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchase_Order.Entry_Date1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property TD_Percentage() As String
            Get
                Try 
                    Return CType(Me(Me.tablePurchase_Order.TD_PercentageColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TD_Percentage' in table 'Purchase_Order' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchase_Order.TD_PercentageColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Table_Percentage() As String
            Get
                Try 
                    Return CType(Me(Me.tablePurchase_Order.Table_PercentageColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Table_Percentage' in table 'Purchase_Order' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchase_Order.Table_PercentageColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Laser() As String
            Get
                Try 
                    Return CType(Me(Me.tablePurchase_Order.LaserColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Laser' in table 'Purchase_Order' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchase_Order.LaserColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Origin() As String
            Get
                Try 
                    Return CType(Me(Me.tablePurchase_Order.OriginColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Origin' in table 'Purchase_Order' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchase_Order.OriginColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Location() As String
            Get
                Try 
                    Return CType(Me(Me.tablePurchase_Order.LocationColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Location' in table 'Purchase_Order' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchase_Order.LocationColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Function IsNameNull() As Boolean
            Return Me.IsNull(Me.tablePurchase_Order.NameColumn)
        End Function
        
    End Class
    
End Class
