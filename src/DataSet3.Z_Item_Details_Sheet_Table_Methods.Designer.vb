Partial Public Class DataSet3
    Inherits Global.System.Data.DataSet
    
    Partial Public Class Z_Item_Details_SheetDataTable
        Inherits Global.System.Data.TypedTableBase(Of Z_Item_Details_SheetRow)
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event Z_Item_Details_SheetRowDeleting As Z_Item_Details_SheetRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event Z_Item_Details_SheetRowDeleted As Z_Item_Details_SheetRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overloads Sub AddZ_Item_Details_SheetRow(ByVal row As Z_Item_Details_SheetRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overloads Function AddZ_Item_Details_SheetRow( _
                    ByVal Barcode As String,  _
                    ByVal Description As String,  _
                    ByVal Category As String,  _
                    ByVal Collection As String,  _
                    ByVal Color As String,  _
                    ByVal Size As String,  _
                    ByVal Entry_Date As Date,  _
                    ByVal Warehouse As String,  _
                    ByVal Appraisal_Details As String,  _
                    ByVal Remarks As String,  _
                    ByVal External_Reference As String,  _
                    ByVal External_URL As String,  _
                    ByVal Gold_Import_Reference As String,  _
                    ByVal Gross_Weight As Decimal,  _
                    ByVal Weight As Decimal,  _
                    ByVal Loss As Decimal,  _
                    ByVal Cost_Gold As Decimal,  _
                    ByVal Overall_Cost As Decimal,  _
                    ByVal Total_Cost As Decimal,  _
                    ByVal Margin_Profit As Decimal,  _
                    ByVal Total_Selling As Decimal,  _
                    ByVal WS_Total_Cost As Decimal,  _
                    ByVal WS_Total_Selling As Decimal,  _
                    ByVal Total_Carat As Decimal,  _
                    ByVal Carat As String,  _
                    ByVal Stock_Type As String,  _
                    ByVal Stone_Imported_Barcode As String,  _
                    ByVal Stones_Specs As String,  _
                    ByVal Service_Type As String,  _
                    ByVal Service_Unit_Cost As String,  _
                    ByVal Service_Qty As String,  _
                    ByVal Service_Cost As Decimal,  _
                    ByVal Service_Notes As String,  _
                    ByVal Image_DB() As Byte,  _
                    ByVal QR_Code() As Byte,  _
                    ByVal Logo_Small As String,  _
                    ByVal Logo_Big As String,  _
                    ByVal Line1 As String,  _
                    ByVal Line2 As String,  _
                    ByVal Line3 As String,  _
                    ByVal Consignment_Line1 As String,  _
                    ByVal Consignment_Line2 As String,  _
                    ByVal Appraisal_Remarks As String,  _
                    ByVal Service_Selling_Carat As Decimal,  _
                    ByVal Service_Selling_Price As Decimal,  _
                    ByVal Gold995 As Decimal,  _
                    ByVal OverallSelling As Decimal,  _
                    ByVal Image_DB2() As Byte,  _
                    ByVal Qty As Decimal,  _
                    ByVal T_Total_Cost_before_Margin As Decimal,  _
                    ByVal T_Total_Cost_Margin_Increase As Decimal,  _
                    ByVal G_Tagged_Weight As Decimal) As Z_Item_Details_SheetRow
            Dim rowZ_Item_Details_SheetRow As Z_Item_Details_SheetRow = CType(Me.NewRow,Z_Item_Details_SheetRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, Barcode, Description, Category, Collection, Color, Size, Entry_Date, Warehouse, Appraisal_Details, Remarks, External_Reference, External_URL, Gold_Import_Reference, Gross_Weight, Weight, Loss, Cost_Gold, Overall_Cost, Total_Cost, Margin_Profit, Total_Selling, WS_Total_Cost, WS_Total_Selling, Total_Carat, Carat, Stock_Type, Stone_Imported_Barcode, Stones_Specs, Service_Type, Service_Unit_Cost, Service_Qty, Service_Cost, Service_Notes, Image_DB, QR_Code, Logo_Small, Logo_Big, Line1, Line2, Line3, Consignment_Line1, Consignment_Line2, Appraisal_Remarks, Service_Selling_Carat, Service_Selling_Price, Gold995, OverallSelling, Image_DB2, Qty, T_Total_Cost_before_Margin, T_Total_Cost_Margin_Increase, G_Tagged_Weight}
            rowZ_Item_Details_SheetRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowZ_Item_Details_SheetRow)
            Return rowZ_Item_Details_SheetRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As Z_Item_Details_SheetDataTable = CType(MyBase.Clone,Z_Item_Details_SheetDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New Z_Item_Details_SheetDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnID = MyBase.Columns("ID")
            Me.columnBarcode = MyBase.Columns("Barcode")
            Me.columnDescription = MyBase.Columns("Description")
            Me.columnCategory = MyBase.Columns("Category")
            Me.columnCollection = MyBase.Columns("Collection")
            Me.columnColor = MyBase.Columns("Color")
            Me.columnSize = MyBase.Columns("Size")
            Me.columnEntry_Date = MyBase.Columns("Entry_Date")
            Me.columnWarehouse = MyBase.Columns("Warehouse")
            Me.columnAppraisal_Details = MyBase.Columns("Appraisal_Details")
            Me.columnRemarks = MyBase.Columns("Remarks")
            Me.columnExternal_Reference = MyBase.Columns("External_Reference")
            Me.columnExternal_URL = MyBase.Columns("External_URL")
            Me.columnGold_Import_Reference = MyBase.Columns("Gold_Import_Reference")
            Me.columnGross_Weight = MyBase.Columns("Gross_Weight")
            Me.columnWeight = MyBase.Columns("Weight")
            Me.columnLoss = MyBase.Columns("Loss")
            Me.columnCost_Gold = MyBase.Columns("Cost_Gold")
            Me.columnOverall_Cost = MyBase.Columns("Overall_Cost")
            Me.columnTotal_Cost = MyBase.Columns("Total_Cost")
            Me.columnMargin_Profit = MyBase.Columns("Margin_Profit")
            Me.columnTotal_Selling = MyBase.Columns("Total_Selling")
            Me.columnWS_Total_Cost = MyBase.Columns("WS_Total_Cost")
            Me.columnWS_Total_Selling = MyBase.Columns("WS_Total_Selling")
            Me.columnTotal_Carat = MyBase.Columns("Total_Carat")
            Me.columnCarat = MyBase.Columns("Carat")
            Me.columnStock_Type = MyBase.Columns("Stock_Type")
            Me.columnStone_Imported_Barcode = MyBase.Columns("Stone_Imported_Barcode")
            Me.columnStones_Specs = MyBase.Columns("Stones_Specs")
            Me.columnService_Type = MyBase.Columns("Service_Type")
            Me.columnService_Unit_Cost = MyBase.Columns("Service_Unit_Cost")
            Me.columnService_Qty = MyBase.Columns("Service_Qty")
            Me.columnService_Cost = MyBase.Columns("Service_Cost")
            Me.columnService_Notes = MyBase.Columns("Service_Notes")
            Me.columnImage_DB = MyBase.Columns("Image_DB")
            Me.columnQR_Code = MyBase.Columns("QR_Code")
            Me.columnLogo_Small = MyBase.Columns("Logo_Small")
            Me.columnLogo_Big = MyBase.Columns("Logo_Big")
            Me.columnLine1 = MyBase.Columns("Line1")
            Me.columnLine2 = MyBase.Columns("Line2")
            Me.columnLine3 = MyBase.Columns("Line3")
            Me.columnConsignment_Line1 = MyBase.Columns("Consignment_Line1")
            Me.columnConsignment_Line2 = MyBase.Columns("Consignment_Line2")
            Me.columnAppraisal_Remarks = MyBase.Columns("Appraisal_Remarks")
            Me.columnService_Selling_Carat = MyBase.Columns("Service_Selling_Carat")
            Me.columnService_Selling_Price = MyBase.Columns("Service_Selling_Price")
            Me.columnGold995 = MyBase.Columns("Gold995")
            Me.columnOverallSelling = MyBase.Columns("OverallSelling")
            Me.columnImage_DB2 = MyBase.Columns("Image_DB2")
            Me.columnQty = MyBase.Columns("Qty")
            Me.columnT_Total_Cost_before_Margin = MyBase.Columns("T_Total_Cost_before_Margin")
            Me.columnT_Total_Cost_Margin_Increase = MyBase.Columns("T_Total_Cost_Margin_Increase")
            Me.columnG_Tagged_Weight = MyBase.Columns("G_Tagged_Weight")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Private Sub InitClass()
            Me.columnID = New Global.System.Data.DataColumn("ID", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID)
            Me.columnBarcode = New Global.System.Data.DataColumn("Barcode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBarcode)
            Me.columnDescription = New Global.System.Data.DataColumn("Description", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDescription)
            Me.columnCategory = New Global.System.Data.DataColumn("Category", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCategory)
            Me.columnCollection = New Global.System.Data.DataColumn("Collection", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCollection)
            Me.columnColor = New Global.System.Data.DataColumn("Color", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnColor)
            Me.columnSize = New Global.System.Data.DataColumn("Size", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSize)
            Me.columnEntry_Date = New Global.System.Data.DataColumn("Entry_Date", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEntry_Date)
            Me.columnWarehouse = New Global.System.Data.DataColumn("Warehouse", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWarehouse)
            Me.columnAppraisal_Details = New Global.System.Data.DataColumn("Appraisal_Details", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAppraisal_Details)
            Me.columnRemarks = New Global.System.Data.DataColumn("Remarks", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRemarks)
            Me.columnExternal_Reference = New Global.System.Data.DataColumn("External_Reference", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnExternal_Reference)
            Me.columnExternal_URL = New Global.System.Data.DataColumn("External_URL", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnExternal_URL)
            Me.columnGold_Import_Reference = New Global.System.Data.DataColumn("Gold_Import_Reference", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGold_Import_Reference)
            Me.columnGross_Weight = New Global.System.Data.DataColumn("Gross_Weight", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGross_Weight)
            Me.columnWeight = New Global.System.Data.DataColumn("Weight", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWeight)
            Me.columnLoss = New Global.System.Data.DataColumn("Loss", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLoss)
            Me.columnCost_Gold = New Global.System.Data.DataColumn("Cost_Gold", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCost_Gold)
            Me.columnOverall_Cost = New Global.System.Data.DataColumn("Overall_Cost", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOverall_Cost)
            Me.columnTotal_Cost = New Global.System.Data.DataColumn("Total_Cost", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotal_Cost)
            Me.columnMargin_Profit = New Global.System.Data.DataColumn("Margin_Profit", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMargin_Profit)
            Me.columnTotal_Selling = New Global.System.Data.DataColumn("Total_Selling", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotal_Selling)
            Me.columnWS_Total_Cost = New Global.System.Data.DataColumn("WS_Total_Cost", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWS_Total_Cost)
            Me.columnWS_Total_Selling = New Global.System.Data.DataColumn("WS_Total_Selling", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWS_Total_Selling)
            Me.columnTotal_Carat = New Global.System.Data.DataColumn("Total_Carat", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotal_Carat)
            Me.columnCarat = New Global.System.Data.DataColumn("Carat", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCarat)
            Me.columnStock_Type = New Global.System.Data.DataColumn("Stock_Type", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStock_Type)
            Me.columnStone_Imported_Barcode = New Global.System.Data.DataColumn("Stone_Imported_Barcode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStone_Imported_Barcode)
            Me.columnStones_Specs = New Global.System.Data.DataColumn("Stones_Specs", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStones_Specs)
            Me.columnService_Type = New Global.System.Data.DataColumn("Service_Type", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnService_Type)
            Me.columnService_Unit_Cost = New Global.System.Data.DataColumn("Service_Unit_Cost", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnService_Unit_Cost)
            Me.columnService_Qty = New Global.System.Data.DataColumn("Service_Qty", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnService_Qty)
            Me.columnService_Cost = New Global.System.Data.DataColumn("Service_Cost", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnService_Cost)
            Me.columnService_Notes = New Global.System.Data.DataColumn("Service_Notes", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnService_Notes)
            Me.columnImage_DB = New Global.System.Data.DataColumn("Image_DB", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnImage_DB)
            Me.columnQR_Code = New Global.System.Data.DataColumn("QR_Code", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQR_Code)
            Me.columnLogo_Small = New Global.System.Data.DataColumn("Logo_Small", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLogo_Small)
            Me.columnLogo_Big = New Global.System.Data.DataColumn("Logo_Big", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLogo_Big)
            Me.columnLine1 = New Global.System.Data.DataColumn("Line1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLine1)
            Me.columnLine2 = New Global.System.Data.DataColumn("Line2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLine2)
            Me.columnLine3 = New Global.System.Data.DataColumn("Line3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLine3)
            Me.columnConsignment_Line1 = New Global.System.Data.DataColumn("Consignment_Line1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnConsignment_Line1)
            Me.columnConsignment_Line2 = New Global.System.Data.DataColumn("Consignment_Line2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnConsignment_Line2)
            Me.columnAppraisal_Remarks = New Global.System.Data.DataColumn("Appraisal_Remarks", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAppraisal_Remarks)
            Me.columnService_Selling_Carat = New Global.System.Data.DataColumn("Service_Selling_Carat", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnService_Selling_Carat)
            Me.columnService_Selling_Price = New Global.System.Data.DataColumn("Service_Selling_Price", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnService_Selling_Price)
            Me.columnGold995 = New Global.System.Data.DataColumn("Gold995", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGold995)
            Me.columnOverallSelling = New Global.System.Data.DataColumn("OverallSelling", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOverallSelling)
            Me.columnImage_DB2 = New Global.System.Data.DataColumn("Image_DB2", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnImage_DB2)
            Me.columnQty = New Global.System.Data.DataColumn("Qty", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQty)
            Me.columnT_Total_Cost_before_Margin = New Global.System.Data.DataColumn("T_Total_Cost_before_Margin", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnT_Total_Cost_before_Margin)
            Me.columnT_Total_Cost_Margin_Increase = New Global.System.Data.DataColumn("T_Total_Cost_Margin_Increase", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnT_Total_Cost_Margin_Increase)
            Me.columnG_Tagged_Weight = New Global.System.Data.DataColumn("G_Tagged_Weight", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnG_Tagged_Weight)
            Me.columnID.AutoIncrement = true
            Me.columnID.AutoIncrementSeed = -1
            Me.columnID.AutoIncrementStep = -1
            Me.columnID.AllowDBNull = false
            Me.columnID.ReadOnly = true
            Me.columnBarcode.MaxLength = 50
            Me.columnDescription.MaxLength = 500
            Me.columnCategory.MaxLength = 50
            Me.columnCollection.MaxLength = 50
            Me.columnColor.MaxLength = 50
            Me.columnSize.MaxLength = 50
            Me.columnWarehouse.MaxLength = 50
            Me.columnAppraisal_Details.MaxLength = 1000
            Me.columnRemarks.MaxLength = 500
            Me.columnExternal_Reference.MaxLength = 50
            Me.columnExternal_URL.MaxLength = 500
            Me.columnGold_Import_Reference.MaxLength = 50
            Me.columnCarat.MaxLength = 50
            Me.columnStock_Type.MaxLength = 50
            Me.columnStone_Imported_Barcode.MaxLength = 50
            Me.columnStones_Specs.MaxLength = 50
            Me.columnService_Type.MaxLength = 50
            Me.columnService_Unit_Cost.MaxLength = 50
            Me.columnService_Qty.MaxLength = 50
            Me.columnService_Notes.MaxLength = 50
            Me.columnLogo_Small.MaxLength = 250
            Me.columnLogo_Big.MaxLength = 250
            Me.columnLine1.MaxLength = 250
            Me.columnLine2.MaxLength = 250
            Me.columnLine3.MaxLength = 250
            Me.columnConsignment_Line1.MaxLength = 500
            Me.columnConsignment_Line2.MaxLength = 500
            Me.columnAppraisal_Remarks.MaxLength = 500
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Function NewZ_Item_Details_SheetRow() As Z_Item_Details_SheetRow
            Return CType(Me.NewRow,Z_Item_Details_SheetRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New Z_Item_Details_SheetRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(Z_Item_Details_SheetRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.Z_Item_Details_SheetRowChangedEvent) Is Nothing) Then
                RaiseEvent Z_Item_Details_SheetRowChanged(Me, New Z_Item_Details_SheetRowChangeEvent(CType(e.Row,Z_Item_Details_SheetRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.Z_Item_Details_SheetRowChangingEvent) Is Nothing) Then
                RaiseEvent Z_Item_Details_SheetRowChanging(Me, New Z_Item_Details_SheetRowChangeEvent(CType(e.Row,Z_Item_Details_SheetRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.Z_Item_Details_SheetRowDeletedEvent) Is Nothing) Then
                RaiseEvent Z_Item_Details_SheetRowDeleted(Me, New Z_Item_Details_SheetRowChangeEvent(CType(e.Row,Z_Item_Details_SheetRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.Z_Item_Details_SheetRowDeletingEvent) Is Nothing) Then
                RaiseEvent Z_Item_Details_SheetRowDeleting(Me, New Z_Item_Details_SheetRowChangeEvent(CType(e.Row,Z_Item_Details_SheetRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Sub RemoveZ_Item_Details_SheetRow(ByVal row As Z_Item_Details_SheetRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As DataSet3 = New DataSet3()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "Z_Item_Details_SheetDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        s2.SetLength(0)
                        schema.Write(s2)
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    
End Class
