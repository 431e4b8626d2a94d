Option Strict Off
Option Explicit On

Partial Public Class DataSet3
    Inherits Global.System.Data.DataSet
    
    Partial Public Class Purchase_Order_InventoryRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Secondary_Currency_Flag() As String
            Get
                Try 
                    Return CType(Me(Me.tablePurchase_Order_Inventory.Secondary_Currency_FlagColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Secondary_Currency_Flag' in table 'Purchase_Order_Inventory' is D"& _ 
                            "BNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchase_Order_Inventory.Secondary_Currency_FlagColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property T_Other3() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablePurchase_Order_Inventory.T_Other3Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'T_Other3' in table 'Purchase_Order_Inventory' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchase_Order_Inventory.T_Other3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property T_Other4() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablePurchase_Order_Inventory.T_Other4Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'T_Other4' in table 'Purchase_Order_Inventory' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchase_Order_Inventory.T_Other4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property T_Other5() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablePurchase_Order_Inventory.T_Other5Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'T_Other5' in table 'Purchase_Order_Inventory' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchase_Order_Inventory.T_Other5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property T_Other6() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablePurchase_Order_Inventory.T_Other6Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'T_Other6' in table 'Purchase_Order_Inventory' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchase_Order_Inventory.T_Other6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property T_Other7() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablePurchase_Order_Inventory.T_Other7Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'T_Other7' in table 'Purchase_Order_Inventory' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchase_Order_Inventory.T_Other7Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property G_Tagged_Weight_Gold() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablePurchase_Order_Inventory.G_Tagged_Weight_GoldColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'G_Tagged_Weight_Gold' in table 'Purchase_Order_Inventory' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchase_Order_Inventory.G_Tagged_Weight_GoldColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property G_Tagged_Weight_Gold2() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablePurchase_Order_Inventory.G_Tagged_Weight_Gold2Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'G_Tagged_Weight_Gold2' in table 'Purchase_Order_Inventory' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchase_Order_Inventory.G_Tagged_Weight_Gold2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Default_Discount() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablePurchase_Order_Inventory.Default_DiscountColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Default_Discount' in table 'Purchase_Order_Inventory' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchase_Order_Inventory.Default_DiscountColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Qty_Pending() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablePurchase_Order_Inventory.Qty_PendingColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Qty_Pending' in table 'Purchase_Order_Inventory' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchase_Order_Inventory.Qty_PendingColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Weight_Pending() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablePurchase_Order_Inventory.Weight_PendingColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Weight_Pending' in table 'Purchase_Order_Inventory' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchase_Order_Inventory.Weight_PendingColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Invoice_Text_Line1() As String
            Get
                Try 
                    Return CType(Me(Me.tablePurchase_Order_Inventory.Invoice_Text_Line1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Invoice_Text_Line1' in table 'Purchase_Order_Inventory' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchase_Order_Inventory.Invoice_Text_Line1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Invoice_Text_Line2() As String
            Get
                Try 
                    Return CType(Me(Me.tablePurchase_Order_Inventory.Invoice_Text_Line2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Invoice_Text_Line2' in table 'Purchase_Order_Inventory' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchase_Order_Inventory.Invoice_Text_Line2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Invoice_Text_Line3() As String
            Get
                Try 
                    Return CType(Me(Me.tablePurchase_Order_Inventory.Invoice_Text_Line3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Invoice_Text_Line3' in table 'Purchase_Order_Inventory' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchase_Order_Inventory.Invoice_Text_Line3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Invoice_Text_Line4() As String
            Get
                Try 
                    Return CType(Me(Me.tablePurchase_Order_Inventory.Invoice_Text_Line4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Invoice_Text_Line4' in table 'Purchase_Order_Inventory' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchase_Order_Inventory.Invoice_Text_Line4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Invoice_Text_Stock_Type1() As String
            Get
                Try 
                    Return CType(Me(Me.tablePurchase_Order_Inventory.Invoice_Text_Stock_Type1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Invoice_Text_Stock_Type1' in table 'Purchase_Order_Inventory' i"& _ 
                            "s DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchase_Order_Inventory.Invoice_Text_Stock_Type1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Invoice_Text_Weight1() As String
            Get
                Try 
                    Return CType(Me(Me.tablePurchase_Order_Inventory.Invoice_Text_Weight1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Invoice_Text_Weight1' in table 'Purchase_Order_Inventory' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchase_Order_Inventory.Invoice_Text_Weight1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Invoice_Text_Stock_Type2() As String
            Get
                Try 
                    Return CType(Me(Me.tablePurchase_Order_Inventory.Invoice_Text_Stock_Type2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Invoice_Text_Stock_Type2' in table 'Purchase_Order_Inventory' i"& _ 
                            "s DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchase_Order_Inventory.Invoice_Text_Stock_Type2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Invoice_Text_Weight2() As String
            Get
                Try 
                    Return CType(Me(Me.tablePurchase_Order_Inventory.Invoice_Text_Weight2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Invoice_Text_Weight2' in table 'Purchase_Order_Inventory' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchase_Order_Inventory.Invoice_Text_Weight2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Dimensions1() As String
            Get
                Try 
                    Return CType(Me(Me.tablePurchase_Order_Inventory.Dimensions1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Dimensions1' in table 'Purchase_Order_Inventory' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchase_Order_Inventory.Dimensions1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Dimensions2() As String
            Get
                Try 
                    Return CType(Me(Me.tablePurchase_Order_Inventory.Dimensions2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Dimensions2' in table 'Purchase_Order_Inventory' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchase_Order_Inventory.Dimensions2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Dimensions3() As String
            Get
                Try 
                    Return CType(Me(Me.tablePurchase_Order_Inventory.Dimensions3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Dimensions3' in table 'Purchase_Order_Inventory' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchase_Order_Inventory.Dimensions3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Inv_ST_MID() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablePurchase_Order_Inventory.Inv_ST_MIDColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Inv_ST_MID' in table 'Purchase_Order_Inventory' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchase_Order_Inventory.Inv_ST_MIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Skip_Weight_Calculations() As String
            Get
                Try 
                    Return CType(Me(Me.tablePurchase_Order_Inventory.Skip_Weight_CalculationsColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Skip_Weight_Calculations' in table 'Purchase_Order_Inventory' i"& _ 
                            "s DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchase_Order_Inventory.Skip_Weight_CalculationsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property T_Profit_Percentage_WS() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablePurchase_Order_Inventory.T_Profit_Percentage_WSColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'T_Profit_Percentage_WS' in table 'Purchase_Order_Inventory' is D"& _ 
                            "BNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchase_Order_Inventory.T_Profit_Percentage_WSColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property T_Total_Selling_WS() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablePurchase_Order_Inventory.T_Total_Selling_WSColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'T_Total_Selling_WS' in table 'Purchase_Order_Inventory' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchase_Order_Inventory.T_Total_Selling_WSColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Appraisal_Remarks() As String
            Get
                Try 
                    Return CType(Me(Me.tablePurchase_Order_Inventory.Appraisal_RemarksColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Appraisal_Remarks' in table 'Purchase_Order_Inventory' is DBNull."& _ 
                            "", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchase_Order_Inventory.Appraisal_RemarksColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Appraisal_Details() As String
            Get
                Try 
                    Return CType(Me(Me.tablePurchase_Order_Inventory.Appraisal_DetailsColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Appraisal_Details' in table 'Purchase_Order_Inventory' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchase_Order_Inventory.Appraisal_DetailsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Virtual_Cost_Price() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablePurchase_Order_Inventory.Virtual_Cost_PriceColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Virtual_Cost_Price' in table 'Purchase_Order_Inventory' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchase_Order_Inventory.Virtual_Cost_PriceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Virtual_Cost_Perecentage() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablePurchase_Order_Inventory.Virtual_Cost_PerecentageColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Virtual_Cost_Perecentage' in table 'Purchase_Order_Inventory' is"& _ 
                            " DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchase_Order_Inventory.Virtual_Cost_PerecentageColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Image_DB2() As Byte()
            Get
                Try 
                    Return CType(Me(Me.tablePurchase_Order_Inventory.Image_DB2Column),Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Image_DB2' in table 'Purchase_Order_Inventory' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchase_Order_Inventory.Image_DB2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Image_DB_Image() As Byte()
            Get
                Try 
                    Return CType(Me(Me.tablePurchase_Order_Inventory.Image_DB_ImageColumn),Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Image_DB_Image' in table 'Purchase_Order_Inventory' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchase_Order_Inventory.Image_DB_ImageColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Gold_External_Calculation() As String
            Get
                Try 
                    Return CType(Me(Me.tablePurchase_Order_Inventory.Gold_External_CalculationColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Gold_External_Calculation' in table 'Purchase_Order_Inventory' "& _ 
                            "is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchase_Order_Inventory.Gold_External_CalculationColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Weight_Before_Loss() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablePurchase_Order_Inventory.Weight_Before_LossColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Weight_Before_Loss' in table 'Purchase_Order_Inventory' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchase_Order_Inventory.Weight_Before_LossColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Origin() As String
            Get
                Try 
                    Return CType(Me(Me.tablePurchase_Order_Inventory.OriginColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Origin' in table 'Purchase_Order_Inventory' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchase_Order_Inventory.OriginColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
