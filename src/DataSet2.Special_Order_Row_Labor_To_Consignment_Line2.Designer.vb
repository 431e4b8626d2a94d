Partial Public Class DataSet2
    Inherits Global.System.Data.DataSet
    
    Partial Public Class Special_OrderRow
        Inherits Global.System.Data.DataRow
        
        Private tableSpecial_Order As Special_OrderDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Labor() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableSpecial_Order.LaborColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Labor' in table 'Special_Order' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSpecial_Order.LaborColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Extra_Labor() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableSpecial_Order.Extra_LaborColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Extra_Labor' in table 'Special_Order' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSpecial_Order.Extra_LaborColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property T_G_18K() As String
            Get
                Try 
                    Return CType(Me(Me.tableSpecial_Order.T_G_18KColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'T_G_18K' in table 'Special_Order' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSpecial_Order.T_G_18KColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property T_G_24K() As String
            Get
                Try 
                    Return CType(Me(Me.tableSpecial_Order.T_G_24KColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'T_G_24K' in table 'Special_Order' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSpecial_Order.T_G_24KColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property T_G_Labor() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableSpecial_Order.T_G_LaborColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'T_G_Labor' in table 'Special_Order' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSpecial_Order.T_G_LaborColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property T_G_Total() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableSpecial_Order.T_G_TotalColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'T_G_Total' in table 'Special_Order' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSpecial_Order.T_G_TotalColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property T_D_Ct() As String
            Get
                Try 
                    Return CType(Me(Me.tableSpecial_Order.T_D_CtColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'T_D_Ct' in table 'Special_Order' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSpecial_Order.T_D_CtColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property T_D_Price() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableSpecial_Order.T_D_PriceColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'T_D_Price' in table 'Special_Order' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSpecial_Order.T_D_PriceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property T_D_Stones() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableSpecial_Order.T_D_StonesColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'T_D_Stones' in table 'Special_Order' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSpecial_Order.T_D_StonesColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property T_D_Setting() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableSpecial_Order.T_D_SettingColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'T_D_Setting' in table 'Special_Order' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSpecial_Order.T_D_SettingColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property T_D_Total() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableSpecial_Order.T_D_TotalColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'T_D_Total' in table 'Special_Order' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSpecial_Order.T_D_TotalColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property T_CS_Ct() As String
            Get
                Try 
                    Return CType(Me(Me.tableSpecial_Order.T_CS_CtColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'T_CS_Ct' in table 'Special_Order' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSpecial_Order.T_CS_CtColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property T_CS_Price() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableSpecial_Order.T_CS_PriceColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'T_CS_Price' in table 'Special_Order' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSpecial_Order.T_CS_PriceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property T_CS_Stones() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableSpecial_Order.T_CS_StonesColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'T_CS_Stones' in table 'Special_Order' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSpecial_Order.T_CS_StonesColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property T_CS_Setting() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableSpecial_Order.T_CS_SettingColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'T_CS_Setting' in table 'Special_Order' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSpecial_Order.T_CS_SettingColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property T_CS_Total() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableSpecial_Order.T_CS_TotalColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'T_CS_Total' in table 'Special_Order' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSpecial_Order.T_CS_TotalColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property T_O_Pearl() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableSpecial_Order.T_O_PearlColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'T_O_Pearl' in table 'Special_Order' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSpecial_Order.T_O_PearlColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property T_O_Matrix() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableSpecial_Order.T_O_MatrixColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'T_O_Matrix' in table 'Special_Order' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSpecial_Order.T_O_MatrixColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property T_O_Other1() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableSpecial_Order.T_O_Other1Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'T_O_Other1' in table 'Special_Order' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSpecial_Order.T_O_Other1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property T_O_Other2() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableSpecial_Order.T_O_Other2Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'T_O_Other2' in table 'Special_Order' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSpecial_Order.T_O_Other2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Total_USD() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableSpecial_Order.Total_USDColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Total_USD' in table 'Special_Order' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSpecial_Order.Total_USDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Total_Gold1() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableSpecial_Order.Total_Gold1Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Total_Gold1' in table 'Special_Order' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSpecial_Order.Total_Gold1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Expr1() As String
            Get
                Try 
                    Return CType(Me(Me.tableSpecial_Order.Expr1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Expr1' in table 'Special_Order' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSpecial_Order.Expr1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Expr2() As String
            Get
                Try 
                    Return CType(Me(Me.tableSpecial_Order.Expr2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Expr2' in table 'Special_Order' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSpecial_Order.Expr2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Expr3() As String
            Get
                Try 
                    Return CType(Me(Me.tableSpecial_Order.Expr3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Expr3' in table 'Special_Order' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSpecial_Order.Expr3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property T_BD_Ct() As String
            Get
                Try 
                    Return CType(Me(Me.tableSpecial_Order.T_BD_CtColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'T_BD_Ct' in table 'Special_Order' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSpecial_Order.T_BD_CtColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property T_BD_Price() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableSpecial_Order.T_BD_PriceColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'T_BD_Price' in table 'Special_Order' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSpecial_Order.T_BD_PriceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property T_BD_Stones() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableSpecial_Order.T_BD_StonesColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'T_BD_Stones' in table 'Special_Order' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSpecial_Order.T_BD_StonesColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property T_BD_Setting() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableSpecial_Order.T_BD_SettingColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'T_BD_Setting' in table 'Special_Order' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSpecial_Order.T_BD_SettingColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property T_BD_Total() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableSpecial_Order.T_BD_TotalColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'T_BD_Total' in table 'Special_Order' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSpecial_Order.T_BD_TotalColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Logo_Small() As String
            Get
                Try 
                    Return CType(Me(Me.tableSpecial_Order.Logo_SmallColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Logo_Small' in table 'Special_Order' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSpecial_Order.Logo_SmallColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Logo_Big() As String
            Get
                Try 
                    Return CType(Me(Me.tableSpecial_Order.Logo_BigColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Logo_Big' in table 'Special_Order' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSpecial_Order.Logo_BigColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Line1() As String
            Get
                Try 
                    Return CType(Me(Me.tableSpecial_Order.Line1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Line1' in table 'Special_Order' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSpecial_Order.Line1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Line2() As String
            Get
                Try 
                    Return CType(Me(Me.tableSpecial_Order.Line2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Line2' in table 'Special_Order' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSpecial_Order.Line2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Line3() As String
            Get
                Try 
                    Return CType(Me(Me.tableSpecial_Order.Line3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Line3' in table 'Special_Order' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSpecial_Order.Line3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Consignment_Line1() As String
            Get
                Try 
                    Return CType(Me(Me.tableSpecial_Order.Consignment_Line1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Consignment_Line1' in table 'Special_Order' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSpecial_Order.Consignment_Line1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Consignment_Line2() As String
            Get
                Try 
                    Return CType(Me(Me.tableSpecial_Order.Consignment_Line2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Consignment_Line2' in table 'Special_Order' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSpecial_Order.Consignment_Line2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Function IsR_IDNull() As Boolean
            Return Me.IsNull(Me.tableSpecial_Order.R_IDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Sub SetR_IDNull()
            Me(Me.tableSpecial_Order.R_IDColumn) = Global.System.Convert.DBNull
        End Sub
        
    End Class
    
End Class
