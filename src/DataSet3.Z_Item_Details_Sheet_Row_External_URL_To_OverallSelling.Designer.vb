Partial Public Class DataSet3
    Inherits Global.System.Data.DataSet
    
    Partial Public Class Z_Item_Details_SheetRow
        Inherits Global.System.Data.DataRow
        
        Private tableZ_Item_Details_Sheet As Z_Item_Details_SheetDataTable
        
<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property External_URL() As String
            Get
                Try 
                    Return CType(Me(Me.tableZ_Item_Details_Sheet.External_URLColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'External_URL' in table 'Z_Item_Details_Sheet' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_Item_Details_Sheet.External_URLColumn) = value
            End Set
        End Property
        
<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Gold_Import_Reference() As String
            Get
                Try 
                    Return CType(Me(Me.tableZ_Item_Details_Sheet.Gold_Import_ReferenceColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Gold_Import_Reference' in table 'Z_Item_Details_Sheet' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_Item_Details_Sheet.Gold_Import_ReferenceColumn) = value
            End Set
        End Property
        
<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Gross_Weight() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableZ_Item_Details_Sheet.Gross_WeightColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Gross_Weight' in table 'Z_Item_Details_Sheet' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_Item_Details_Sheet.Gross_WeightColumn) = value
            End Set
        End Property
        
<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Weight() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableZ_Item_Details_Sheet.WeightColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Weight' in table 'Z_Item_Details_Sheet' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_Item_Details_Sheet.WeightColumn) = value
            End Set
        End Property
        
<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Loss() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableZ_Item_Details_Sheet.LossColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Loss' in table 'Z_Item_Details_Sheet' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_Item_Details_Sheet.LossColumn) = value
            End Set
        End Property
        
<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Cost_Gold() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableZ_Item_Details_Sheet.Cost_GoldColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Cost_Gold' in table 'Z_Item_Details_Sheet' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_Item_Details_Sheet.Cost_GoldColumn) = value
            End Set
        End Property
        
<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Overall_Cost() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableZ_Item_Details_Sheet.Overall_CostColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Overall_Cost' in table 'Z_Item_Details_Sheet' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_Item_Details_Sheet.Overall_CostColumn) = value
            End Set
        End Property
        
<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Total_Cost() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableZ_Item_Details_Sheet.Total_CostColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Total_Cost' in table 'Z_Item_Details_Sheet' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_Item_Details_Sheet.Total_CostColumn) = value
            End Set
        End Property
        
<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Margin_Profit() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableZ_Item_Details_Sheet.Margin_ProfitColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Margin_Profit' in table 'Z_Item_Details_Sheet' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_Item_Details_Sheet.Margin_ProfitColumn) = value
            End Set
        End Property
        
<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Total_Selling() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableZ_Item_Details_Sheet.Total_SellingColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Total_Selling' in table 'Z_Item_Details_Sheet' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_Item_Details_Sheet.Total_SellingColumn) = value
            End Set
        End Property
        
<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property WS_Total_Cost() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableZ_Item_Details_Sheet.WS_Total_CostColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WS_Total_Cost' in table 'Z_Item_Details_Sheet' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_Item_Details_Sheet.WS_Total_CostColumn) = value
            End Set
        End Property
        
<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property WS_Total_Selling() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableZ_Item_Details_Sheet.WS_Total_SellingColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WS_Total_Selling' in table 'Z_Item_Details_Sheet' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_Item_Details_Sheet.WS_Total_SellingColumn) = value
            End Set
        End Property
        
<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Total_Carat() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableZ_Item_Details_Sheet.Total_CaratColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Total_Carat' in table 'Z_Item_Details_Sheet' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_Item_Details_Sheet.Total_CaratColumn) = value
            End Set
        End Property
        
<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Carat() As String
            Get
                Try 
                    Return CType(Me(Me.tableZ_Item_Details_Sheet.CaratColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Carat' in table 'Z_Item_Details_Sheet' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_Item_Details_Sheet.CaratColumn) = value
            End Set
        End Property
        
<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Stock_Type() As String
            Get
                Try 
                    Return CType(Me(Me.tableZ_Item_Details_Sheet.Stock_TypeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Stock_Type' in table 'Z_Item_Details_Sheet' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_Item_Details_Sheet.Stock_TypeColumn) = value
            End Set
        End Property
        
<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Stone_Imported_Barcode() As String
            Get
                Try 
                    Return CType(Me(Me.tableZ_Item_Details_Sheet.Stone_Imported_BarcodeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Stone_Imported_Barcode' in table 'Z_Item_Details_Sheet' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_Item_Details_Sheet.Stone_Imported_BarcodeColumn) = value
            End Set
        End Property
        
<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Stones_Specs() As String
            Get
                Try 
                    Return CType(Me(Me.tableZ_Item_Details_Sheet.Stones_SpecsColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Stones_Specs' in table 'Z_Item_Details_Sheet' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_Item_Details_Sheet.Stones_SpecsColumn) = value
            End Set
        End Property
        
<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Service_Type() As String
            Get
                Try 
                    Return CType(Me(Me.tableZ_Item_Details_Sheet.Service_TypeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Service_Type' in table 'Z_Item_Details_Sheet' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_Item_Details_Sheet.Service_TypeColumn) = value
            End Set
        End Property
        
<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Service_Unit_Cost() As String
            Get
                Try 
                    Return CType(Me(Me.tableZ_Item_Details_Sheet.Service_Unit_CostColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Service_Unit_Cost' in table 'Z_Item_Details_Sheet' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_Item_Details_Sheet.Service_Unit_CostColumn) = value
            End Set
        End Property
        
<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Service_Qty() As String
            Get
                Try 
                    Return CType(Me(Me.tableZ_Item_Details_Sheet.Service_QtyColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Service_Qty' in table 'Z_Item_Details_Sheet' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_Item_Details_Sheet.Service_QtyColumn) = value
            End Set
        End Property
        
<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Service_Cost() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableZ_Item_Details_Sheet.Service_CostColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Service_Cost' in table 'Z_Item_Details_Sheet' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_Item_Details_Sheet.Service_CostColumn) = value
            End Set
        End Property
        
<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Service_Notes() As String
            Get
                Try 
                    Return CType(Me(Me.tableZ_Item_Details_Sheet.Service_NotesColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Service_Notes' in table 'Z_Item_Details_Sheet' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_Item_Details_Sheet.Service_NotesColumn) = value
            End Set
        End Property
        
<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Image_DB() As Byte()
            Get
                Try 
                    Return CType(Me(Me.tableZ_Item_Details_Sheet.Image_DBColumn),Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Image_DB' in table 'Z_Item_Details_Sheet' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_Item_Details_Sheet.Image_DBColumn) = value
            End Set
        End Property
        
<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property QR_Code() As Byte()
            Get
                Try 
                    Return CType(Me(Me.tableZ_Item_Details_Sheet.QR_CodeColumn),Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'QR_Code' in table 'Z_Item_Details_Sheet' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_Item_Details_Sheet.QR_CodeColumn) = value
            End Set
        End Property
        
<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Logo_Small() As String
            Get
                Try 
                    Return CType(Me(Me.tableZ_Item_Details_Sheet.Logo_SmallColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Logo_Small' in table 'Z_Item_Details_Sheet' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_Item_Details_Sheet.Logo_SmallColumn) = value
            End Set
        End Property
        
<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Logo_Big() As String
            Get
                Try 
                    Return CType(Me(Me.tableZ_Item_Details_Sheet.Logo_BigColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Logo_Big' in table 'Z_Item_Details_Sheet' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_Item_Details_Sheet.Logo_BigColumn) = value
            End Set
        End Property
        
<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Line1() As String
            Get
                Try 
                    Return CType(Me(Me.tableZ_Item_Details_Sheet.Line1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Line1' in table 'Z_Item_Details_Sheet' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_Item_Details_Sheet.Line1Column) = value
            End Set
        End Property
        
<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Line2() As String
            Get
                Try 
                    Return CType(Me(Me.tableZ_Item_Details_Sheet.Line2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Line2' in table 'Z_Item_Details_Sheet' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_Item_Details_Sheet.Line2Column) = value
            End Set
        End Property
        
<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Line3() As String
            Get
                Try 
                    Return CType(Me(Me.tableZ_Item_Details_Sheet.Line3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Line3' in table 'Z_Item_Details_Sheet' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_Item_Details_Sheet.Line3Column) = value
            End Set
        End Property
        
<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Consignment_Line1() As String
            Get
                Try 
                    Return CType(Me(Me.tableZ_Item_Details_Sheet.Consignment_Line1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Consignment_Line1' in table 'Z_Item_Details_Sheet' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_Item_Details_Sheet.Consignment_Line1Column) = value
            End Set
        End Property
        
<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Consignment_Line2() As String
            Get
                Try 
                    Return CType(Me(Me.tableZ_Item_Details_Sheet.Consignment_Line2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Consignment_Line2' in table 'Z_Item_Details_Sheet' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_Item_Details_Sheet.Consignment_Line2Column) = value
            End Set
        End Property
        
<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Appraisal_Remarks() As String
            Get
                Try 
                    Return CType(Me(Me.tableZ_Item_Details_Sheet.Appraisal_RemarksColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Appraisal_Remarks' in table 'Z_Item_Details_Sheet' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_Item_Details_Sheet.Appraisal_RemarksColumn) = value
            End Set
        End Property
        
<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Service_Selling_Carat() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableZ_Item_Details_Sheet.Service_Selling_CaratColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Service_Selling_Carat' in table 'Z_Item_Details_Sheet' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_Item_Details_Sheet.Service_Selling_CaratColumn) = value
            End Set
        End Property
        
<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Service_Selling_Price() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableZ_Item_Details_Sheet.Service_Selling_PriceColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Service_Selling_Price' in table 'Z_Item_Details_Sheet' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_Item_Details_Sheet.Service_Selling_PriceColumn) = value
            End Set
        End Property
        
<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Gold995() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableZ_Item_Details_Sheet.Gold995Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Gold995' in table 'Z_Item_Details_Sheet' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_Item_Details_Sheet.Gold995Column) = value
            End Set
        End Property
        
<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property OverallSelling() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableZ_Item_Details_Sheet.OverallSellingColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OverallSelling' in table 'Z_Item_Details_Sheet' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZ_Item_Details_Sheet.OverallSellingColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
