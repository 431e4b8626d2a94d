Option Strict Off
Option Explicit On

Partial Public Class DataSet3
    Inherits Global.System.Data.DataSet
    
    Partial Public Class Purchase_OrderRow
        Inherits Global.System.Data.DataRow
        
        Private tablePurchase_Order As Purchase_OrderDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Selling_Price_Carat_After_Discount() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablePurchase_Order.Selling_Price_Carat_After_DiscountColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Selling_Price_Carat_After_Discount' in table 'Purchase_Order'"& _ 
                            " is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchase_Order.Selling_Price_Carat_After_DiscountColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Stone_Selling_Price() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablePurchase_Order.Stone_Selling_PriceColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Stone_Selling_Price' in table 'Purchase_Order' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchase_Order.Stone_Selling_PriceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Total_Selling_Price() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablePurchase_Order.Total_Selling_PriceColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Total_Selling_Price' in table 'Purchase_Order' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchase_Order.Total_Selling_PriceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Certificate_Flag() As String
            Get
                Try 
                    Return CType(Me(Me.tablePurchase_Order.Certificate_FlagColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Certificate_Flag' in table 'Purchase_Order' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchase_Order.Certificate_FlagColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Certificate_Type() As String
            Get
                Try 
                    Return CType(Me(Me.tablePurchase_Order.Certificate_TypeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Certificate_Type' in table 'Purchase_Order' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchase_Order.Certificate_TypeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Certificate_Number() As String
            Get
                Try 
                    Return CType(Me(Me.tablePurchase_Order.Certificate_NumberColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Certificate_Number' in table 'Purchase_Order' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchase_Order.Certificate_NumberColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Cachette_Number() As String
            Get
                Try 
                    Return CType(Me(Me.tablePurchase_Order.Cachette_NumberColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Cachette_Number' in table 'Purchase_Order' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchase_Order.Cachette_NumberColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Image_File_Name() As String
            Get
                Try 
                    Return CType(Me(Me.tablePurchase_Order.Image_File_NameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Image_File_Name' in table 'Purchase_Order' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchase_Order.Image_File_NameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Image_File_Directory() As String
            Get
                Try 
                    Return CType(Me(Me.tablePurchase_Order.Image_File_DirectoryColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Image_File_Directory' in table 'Purchase_Order' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchase_Order.Image_File_DirectoryColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Delete_Flag() As String
            Get
                Try 
                    Return CType(Me(Me.tablePurchase_Order.Delete_FlagColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Delete_Flag' in table 'Purchase_Order' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchase_Order.Delete_FlagColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Delete_Date() As Date
            Get
                Try 
                    Return CType(Me(Me.tablePurchase_Order.Delete_DateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Delete_Date' in table 'Purchase_Order' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchase_Order.Delete_DateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Modified_By() As String
            Get
                Try 
                    Return CType(Me(Me.tablePurchase_Order.Modified_ByColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Modified_By' in table 'Purchase_Order' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchase_Order.Modified_ByColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Weight_Gold() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablePurchase_Order.Weight_GoldColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Weight_Gold' in table 'Purchase_Order' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchase_Order.Weight_GoldColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Stock_Type() As String
            Get
                Try 
                    Return CType(Me(Me.tablePurchase_Order.Stock_TypeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Stock_Type' in table 'Purchase_Order' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchase_Order.Stock_TypeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Size() As String
            Get
                Try 
                    Return CType(Me(Me.tablePurchase_Order.SizeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Size' in table 'Purchase_Order' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchase_Order.SizeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Item_Type() As String
            Get
                Try 
                    Return CType(Me(Me.tablePurchase_Order.Item_TypeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Item_Type' in table 'Purchase_Order' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchase_Order.Item_TypeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Labor_Cost_Price() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablePurchase_Order.Labor_Cost_PriceColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Labor_Cost_Price' in table 'Purchase_Order' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchase_Order.Labor_Cost_PriceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Labor_Selling_Price() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablePurchase_Order.Labor_Selling_PriceColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Labor_Selling_Price' in table 'Purchase_Order' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchase_Order.Labor_Selling_PriceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Margin_Profit() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablePurchase_Order.Margin_ProfitColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Margin_Profit' in table 'Purchase_Order' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchase_Order.Margin_ProfitColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Set_Pieces() As String
            Get
                Try 
                    Return CType(Me(Me.tablePurchase_Order.Set_PiecesColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Set_Pieces' in table 'Purchase_Order' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchase_Order.Set_PiecesColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Qty() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablePurchase_Order.QtyColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Qty' in table 'Purchase_Order' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchase_Order.QtyColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Total_Gold() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablePurchase_Order.Total_GoldColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Total_Gold' in table 'Purchase_Order' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchase_Order.Total_GoldColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Total_Labor() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablePurchase_Order.Total_LaborColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Total_Labor' in table 'Purchase_Order' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchase_Order.Total_LaborColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property loss() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablePurchase_Order.lossColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'loss' in table 'Purchase_Order' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchase_Order.lossColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Labor_Cost_Fixed() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablePurchase_Order.Labor_Cost_FixedColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Labor_Cost_Fixed' in table 'Purchase_Order' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchase_Order.Labor_Cost_FixedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Labor_Selling_Fixed() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablePurchase_Order.Labor_Selling_FixedColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Labor_Selling_Fixed' in table 'Purchase_Order' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchase_Order.Labor_Selling_FixedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property G_Stock_Type() As String
            Get
                Try 
                    Return CType(Me(Me.tablePurchase_Order.G_Stock_TypeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'G_Stock_Type' in table 'Purchase_Order' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchase_Order.G_Stock_TypeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property G_Weight_Gold() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablePurchase_Order.G_Weight_GoldColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'G_Weight_Gold' in table 'Purchase_Order' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchase_Order.G_Weight_GoldColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property G_Loss() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablePurchase_Order.G_LossColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'G_Loss' in table 'Purchase_Order' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchase_Order.G_LossColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property G_Stock_Type2() As String
            Get
                Try 
                    Return CType(Me(Me.tablePurchase_Order.G_Stock_Type2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'G_Stock_Type2' in table 'Purchase_Order' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchase_Order.G_Stock_Type2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property G_Weight_Gold2() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablePurchase_Order.G_Weight_Gold2Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'G_Weight_Gold2' in table 'Purchase_Order' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchase_Order.G_Weight_Gold2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property G_Loss2() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablePurchase_Order.G_Loss2Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'G_Loss2' in table 'Purchase_Order' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchase_Order.G_Loss2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property G_Size() As String
            Get
                Try 
                    Return CType(Me(Me.tablePurchase_Order.G_SizeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'G_Size' in table 'Purchase_Order' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchase_Order.G_SizeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property G_Color() As String
            Get
                Try 
                    Return CType(Me(Me.tablePurchase_Order.G_ColorColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'G_Color' in table 'Purchase_Order' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchase_Order.G_ColorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property MD_Carat() As String
            Get
                Try 
                    Return CType(Me(Me.tablePurchase_Order.MD_CaratColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MD_Carat' in table 'Purchase_Order' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchase_Order.MD_CaratColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property MD_Stones_Qty() As String
            Get
                Try 
                    Return CType(Me(Me.tablePurchase_Order.MD_Stones_QtyColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MD_Stones_Qty' in table 'Purchase_Order' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchase_Order.MD_Stones_QtyColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property OD_Carat() As String
            Get
                Try 
                    Return CType(Me(Me.tablePurchase_Order.OD_CaratColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OD_Carat' in table 'Purchase_Order' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchase_Order.OD_CaratColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
