Partial Public Class DataSet3
    Inherits Global.System.Data.DataSet
    
    Partial Public Class Purchase_Order_InventoryRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property OD_Carat_Price() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablePurchase_Order_Inventory.OD_Carat_PriceColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OD_Carat_Price' in table 'Purchase_Order_Inventory' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchase_Order_Inventory.OD_Carat_PriceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property CS_Carat_Price() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablePurchase_Order_Inventory.CS_Carat_PriceColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CS_Carat_Price' in table 'Purchase_Order_Inventory' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchase_Order_Inventory.CS_Carat_PriceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Line1() As String
            Get
                Try 
                    Return CType(Me(Me.tablePurchase_Order_Inventory.Line1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Line1' in table 'Purchase_Order_Inventory' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchase_Order_Inventory.Line1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Line2() As String
            Get
                Try 
                    Return CType(Me(Me.tablePurchase_Order_Inventory.Line2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Line2' in table 'Purchase_Order_Inventory' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchase_Order_Inventory.Line2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Line3() As String
            Get
                Try 
                    Return CType(Me(Me.tablePurchase_Order_Inventory.Line3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Line3' in table 'Purchase_Order_Inventory' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchase_Order_Inventory.Line3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Line4() As String
            Get
                Try 
                    Return CType(Me(Me.tablePurchase_Order_Inventory.Line4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Line4' in table 'Purchase_Order_Inventory' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchase_Order_Inventory.Line4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Line5() As String
            Get
                Try 
                    Return CType(Me(Me.tablePurchase_Order_Inventory.Line5Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Line5' in table 'Purchase_Order_Inventory' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchase_Order_Inventory.Line5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Line6() As String
            Get
                Try 
                    Return CType(Me(Me.tablePurchase_Order_Inventory.Line6Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Line6' in table 'Purchase_Order_Inventory' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchase_Order_Inventory.Line6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Prefix1() As String
            Get
                Try 
                    Return CType(Me(Me.tablePurchase_Order_Inventory.Prefix1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Prefix1' in table 'Purchase_Order_Inventory' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchase_Order_Inventory.Prefix1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Prefix2() As String
            Get
                Try 
                    Return CType(Me(Me.tablePurchase_Order_Inventory.Prefix2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Prefix2' in table 'Purchase_Order_Inventory' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchase_Order_Inventory.Prefix2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Prefix3() As String
            Get
                Try 
                    Return CType(Me(Me.tablePurchase_Order_Inventory.Prefix3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Prefix3' in table 'Purchase_Order_Inventory' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchase_Order_Inventory.Prefix3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property T_Polish() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablePurchase_Order_Inventory.T_PolishColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'T_Polish' in table 'Purchase_Order_Inventory' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchase_Order_Inventory.T_PolishColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property T_Settings() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablePurchase_Order_Inventory.T_SettingsColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'T_Settings' in table 'Purchase_Order_Inventory' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchase_Order_Inventory.T_SettingsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property T_Other1() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablePurchase_Order_Inventory.T_Other1Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'T_Other1' in table 'Purchase_Order_Inventory' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchase_Order_Inventory.T_Other1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property T_Other2() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablePurchase_Order_Inventory.T_Other2Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'T_Other2' in table 'Purchase_Order_Inventory' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchase_Order_Inventory.T_Other2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Remarks() As String
            Get
                Try 
                    Return CType(Me(Me.tablePurchase_Order_Inventory.RemarksColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Remarks' in table 'Purchase_Order_Inventory' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchase_Order_Inventory.RemarksColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property warehouse() As String
            Get
                Try 
                    Return CType(Me(Me.tablePurchase_Order_Inventory.warehouseColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'warehouse' in table 'Purchase_Order_Inventory' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchase_Order_Inventory.warehouseColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property MD_Specs() As String
            Get
                Try 
                    Return CType(Me(Me.tablePurchase_Order_Inventory.MD_SpecsColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MD_Specs' in table 'Purchase_Order_Inventory' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchase_Order_Inventory.MD_SpecsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property OD_Specs() As String
            Get
                Try 
                    Return CType(Me(Me.tablePurchase_Order_Inventory.OD_SpecsColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OD_Specs' in table 'Purchase_Order_Inventory' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchase_Order_Inventory.OD_SpecsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property CS_Specs() As String
            Get
                Try 
                    Return CType(Me(Me.tablePurchase_Order_Inventory.CS_SpecsColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CS_Specs' in table 'Purchase_Order_Inventory' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchase_Order_Inventory.CS_SpecsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Image2() As String
            Get
                Try 
                    Return CType(Me(Me.tablePurchase_Order_Inventory.Image2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Image2' in table 'Purchase_Order_Inventory' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchase_Order_Inventory.Image2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Labor_Gram_A() As String
            Get
                Try 
                    Return CType(Me(Me.tablePurchase_Order_Inventory.Labor_Gram_AColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Labor_Gram_A' in table 'Purchase_Order_Inventory' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchase_Order_Inventory.Labor_Gram_AColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Labor_Gram_B() As String
            Get
                Try 
                    Return CType(Me(Me.tablePurchase_Order_Inventory.Labor_Gram_BColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Labor_Gram_B' in table 'Purchase_Order_Inventory' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchase_Order_Inventory.Labor_Gram_BColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property External_Ref_Number() As String
            Get
                Try 
                    Return CType(Me(Me.tablePurchase_Order_Inventory.External_Ref_NumberColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'External_Ref_Number' in table 'Purchase_Order_Inventory'"& _ 
                            " is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchase_Order_Inventory.External_Ref_NumberColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property External_URL() As String
            Get
                Try 
                    Return CType(Me(Me.tablePurchase_Order_Inventory.External_URLColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'External_URL' in table 'Purchase_Order_Inventory' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchase_Order_Inventory.External_URLColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Equivalent_Platinum() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablePurchase_Order_Inventory.Equivalent_PlatinumColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Equivalent_Platinum' in table 'Purchase_Order_Inventory' "& _ 
                            "is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchase_Order_Inventory.Equivalent_PlatinumColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Platinum_Ounce() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablePurchase_Order_Inventory.Platinum_OunceColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Platinum_Ounce' in table 'Purchase_Order_Inventory' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchase_Order_Inventory.Platinum_OunceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property T_Equivalent_Platinum() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablePurchase_Order_Inventory.T_Equivalent_PlatinumColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'T_Equivalent_Platinum' in table 'Purchase_Order_Inventory"& _ 
                            "' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchase_Order_Inventory.T_Equivalent_PlatinumColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Show_Catalog() As String
            Get
                Try 
                    Return CType(Me(Me.tablePurchase_Order_Inventory.Show_CatalogColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Show_Catalog' in table 'Purchase_Order_Inventory' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchase_Order_Inventory.Show_CatalogColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property T_Overall_Selling() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablePurchase_Order_Inventory.T_Overall_SellingColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'T_Overall_Selling' in table 'Purchase_Order_Inventory' is D"& _ 
                            "BNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchase_Order_Inventory.T_Overall_SellingColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Collection() As String
            Get
                Try 
                    Return CType(Me(Me.tablePurchase_Order_Inventory.CollectionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Collection' in table 'Purchase_Order_Inventory' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchase_Order_Inventory.CollectionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Shopify_Post() As String
            Get
                Try 
                    Return CType(Me(Me.tablePurchase_Order_Inventory.Shopify_PostColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Shopify_Post' in table 'Purchase_Order_Inventory' is DBNull."& _ 
                            "", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchase_Order_Inventory.Shopify_PostColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Shopify_Product_ID() As String
            Get
                Try 
                    Return CType(Me(Me.tablePurchase_Order_Inventory.Shopify_Product_IDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Shopify_Product_ID' in table 'Purchase_Order_Inventory' is "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchase_Order_Inventory.Shopify_Product_IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Model() As String
            Get
                Try 
                    Return CType(Me(Me.tablePurchase_Order_Inventory.ModelColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Model' in table 'Purchase_Order_Inventory' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchase_Order_Inventory.ModelColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Shopify_Variant_ID() As String
            Get
                Try 
                    Return CType(Me(Me.tablePurchase_Order_Inventory.Shopify_Variant_IDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Shopify_Variant_ID' in table 'Purchase_Order_Inventory' is "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchase_Order_Inventory.Shopify_Variant_IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Image_DB() As Byte()
            Get
                Try 
                    Return CType(Me(Me.tablePurchase_Order_Inventory.Image_DBColumn),Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Image_DB' in table 'Purchase_Order_Inventory' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchase_Order_Inventory.Image_DBColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
