Option Strict Off
Option Explicit On

Partial Public Class DataSet2
    Inherits Global.System.Data.DataSet
    
    Partial Public Class WholeSaleDataTable
        Inherits Global.System.Data.TypedTableBase(Of WholeSaleRow)
        
        Private columnID As Global.System.Data.DataColumn
        
        Private columnOperation_Day As Global.System.Data.DataColumn
        
        Private columnOperation_Day_Order_ID As Global.System.Data.DataColumn
        
        Private columnShift_ID As Global.System.Data.DataColumn
        
        Private columnCounter As Global.System.Data.DataColumn
        
        Private columnEntry_Date As Global.System.Data.DataColumn
        
        Private columnValue_Date As Global.System.Data.DataColumn
        
        Private columnWS_ID As Global.System.Data.DataColumn
        
        Private columnC_ID As Global.System.Data.DataColumn
        
        Private columnDescription As Global.System.Data.DataColumn
        
        Private columnDelete_Flag As Global.System.Data.DataColumn
        
        Private columnDelete_Date As Global.System.Data.DataColumn
        
        Private columnDelete_User As Global.System.Data.DataColumn
        
        Private columnStock_Type As Global.System.Data.DataColumn
        
        Private columnWeight As Global.System.Data.DataColumn
        
        Private columnWeight_995 As Global.System.Data.DataColumn
        
        Private columnLabor As Global.System.Data.DataColumn
        
        Private columnTotal_Labor As Global.System.Data.DataColumn
        
        Private columnStone_Type As Global.System.Data.DataColumn
        
        Private columnWarehouse As Global.System.Data.DataColumn
        
        Private columnTotal_Weight As Global.System.Data.DataColumn
        
        Private columnmodified_By As Global.System.Data.DataColumn
        
        Private columnName As Global.System.Data.DataColumn
        
        Private columnAccount_Balance As Global.System.Data.DataColumn
        
        Private columnMobile As Global.System.Data.DataColumn
        
        Private columnMobile2 As Global.System.Data.DataColumn
        
        Private columnRing_Size As Global.System.Data.DataColumn
        
        Private columnEmail As Global.System.Data.DataColumn
        
        Private columnAddress As Global.System.Data.DataColumn
        
        Private columnRemarks As Global.System.Data.DataColumn
        
        Private columnActive_Date As Global.System.Data.DataColumn
        
        Private columnDOB As Global.System.Data.DataColumn
        
        Private columnFidelity_Discount As Global.System.Data.DataColumn
        
        Private columnCode As Global.System.Data.DataColumn
        
        Private columnGroups As Global.System.Data.DataColumn
        
        Private columnTitle As Global.System.Data.DataColumn
        
        Private columnBlock_Clients As Global.System.Data.DataColumn
        
        Private columnBlock_Client As Global.System.Data.DataColumn
        
        Private columnReference As Global.System.Data.DataColumn
        
        Private columnBday_Flag As Global.System.Data.DataColumn
        
        Private columnAccount_Balance_Gold As Global.System.Data.DataColumn
        
        Private columnThumbImp As Global.System.Data.DataColumn
        
        Private columnCloud_C_ID As Global.System.Data.DataColumn
        
        Private columnDiscount As Global.System.Data.DataColumn
        
        Private columnImage_File_Name As Global.System.Data.DataColumn
        
        Private columnImage_File_Directory As Global.System.Data.DataColumn
        
        Private columnLogo_Small As Global.System.Data.DataColumn
        
        Private columnLogo_Big As Global.System.Data.DataColumn
        
        Private columnLine1 As Global.System.Data.DataColumn
        
        Private columnLine2 As Global.System.Data.DataColumn
        
        Private columnLine3 As Global.System.Data.DataColumn
        
        Private columnConsignment_Line1 As Global.System.Data.DataColumn
        
        Private columnConsignment_Line2 As Global.System.Data.DataColumn
        
        Private columnTransaction_Type As Global.System.Data.DataColumn
        
        Private columnGold_Factor As Global.System.Data.DataColumn
        
        Private columnlast_Transaction_Date As Global.System.Data.DataColumn
        
        Private columnCountry As Global.System.Data.DataColumn
        
        Private columnMOF As Global.System.Data.DataColumn
        
        Private columnSkip_Bill As Global.System.Data.DataColumn
        
        Private columnQBCustomerID As Global.System.Data.DataColumn
        
        Private columnQBExportedDate As Global.System.Data.DataColumn
        
        Private columnIsQBReExport As Global.System.Data.DataColumn
        
        Private columnQBSyncToken As Global.System.Data.DataColumn
        
        Private columnQBError As Global.System.Data.DataColumn
        
        Private columnNoOfAttempt As Global.System.Data.DataColumn
        
        Private columnInstagram As Global.System.Data.DataColumn
        
        Private columnID1 As Global.System.Data.DataColumn
        
        Private columnOperation_Day1 As Global.System.Data.DataColumn
        
        Private columnOperation_Day_Order_ID1 As Global.System.Data.DataColumn
        
        Private columnShift_ID1 As Global.System.Data.DataColumn
        
        Private columnCounter1 As Global.System.Data.DataColumn
        
        Private columnEntry_Date1 As Global.System.Data.DataColumn
        
        Private columnValue_Date1 As Global.System.Data.DataColumn
        
        Private columnC_ID1 As Global.System.Data.DataColumn
        
        Private columnTotal_Labor1 As Global.System.Data.DataColumn
        
        Private columnDelete_Flag1 As Global.System.Data.DataColumn
        
        Private columnDelete_Date1 As Global.System.Data.DataColumn
        
        Private columnDelete_User1 As Global.System.Data.DataColumn
        
        Private columnID2 As Global.System.Data.DataColumn
        
        Private columnDelete_Flag2 As Global.System.Data.DataColumn
        
        Private columnDelete_User2 As Global.System.Data.DataColumn
        
        Private columnDelete_Date2 As Global.System.Data.DataColumn
        
        Private columnWarehouse1 As Global.System.Data.DataColumn
        
        Private columnloss As Global.System.Data.DataColumn
        
        Private _columnwarehouse1 As Global.System.Data.DataColumn
        
        Private columnWarehouse2 As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property Delete_User2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDelete_User2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property Delete_Date2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDelete_Date2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property Warehouse1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnWarehouse1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property lossColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnloss
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property _warehouse1Column() As Global.System.Data.DataColumn
            Get
                Return Me._columnwarehouse1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property Warehouse2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnWarehouse2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As WholeSaleRow
            Get
                Return CType(Me.Rows(index),WholeSaleRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event WholeSaleRowChanging As WholeSaleRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event WholeSaleRowChanged As WholeSaleRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event WholeSaleRowDeleting As WholeSaleRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event WholeSaleRowDeleted As WholeSaleRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overloads Sub AddWholeSaleRow(ByVal row As WholeSaleRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overloads Function AddWholeSaleRow( _
                    ByVal Operation_Day As Date,  _
                    ByVal Operation_Day_Order_ID As Decimal,  _
                    ByVal Shift_ID As Decimal,  _
                    ByVal Counter As String,  _
                    ByVal Entry_Date As Date,  _
                    ByVal Value_Date As Date,  _
                    ByVal WS_ID As Decimal,  _
                    ByVal C_ID As Decimal,  _
                    ByVal Description As String,  _
                    ByVal Delete_Flag As String,  _
                    ByVal Delete_Date As Date,  _
                    ByVal Delete_User As String,  _
                    ByVal Stock_Type As String,  _
                    ByVal Weight As Decimal,  _
                    ByVal Weight_995 As Decimal,  _
                    ByVal Labor As Decimal,  _
                    ByVal Total_Labor As Decimal,  _
                    ByVal Stone_Type As String,  _
                    ByVal Warehouse As String,  _
                    ByVal Total_Weight As Decimal,  _
                    ByVal modified_By As String,  _
                    ByVal Name As String,  _
                    ByVal Account_Balance As Decimal,  _
                    ByVal Mobile As String,  _
                    ByVal Mobile2 As String,  _
                    ByVal Ring_Size As String,  _
                    ByVal Email As String,  _
                    ByVal Address As String,  _
                    ByVal Remarks As String,  _
                    ByVal Active_Date As Date,  _
                    ByVal DOB As Date,  _
                    ByVal Fidelity_Discount As String,  _
                    ByVal Code As String,  _
                    ByVal Groups As String,  _
                    ByVal Title As String,  _
                    ByVal Block_Clients As String,  _
                    ByVal Block_Client As String,  _
                    ByVal Reference As String,  _
                    ByVal Bday_Flag As String,  _
                    ByVal Account_Balance_Gold As Decimal,  _
                    ByVal ThumbImp() As Byte,  _
                    ByVal Cloud_C_ID As Decimal,  _
                    ByVal Discount As String,  _
                    ByVal Image_File_Name As String,  _
                    ByVal Image_File_Directory As String,  _
                    ByVal Logo_Small As String,  _
                    ByVal Logo_Big As String,  _
                    ByVal Line1 As String,  _
                    ByVal Line2 As String,  _
                    ByVal Line3 As String,  _
                    ByVal Consignment_Line1 As String,  _
                    ByVal Consignment_Line2 As String,  _
                    ByVal Transaction_Type As String,  _
                    ByVal Gold_Factor As Decimal,  _
                    ByVal last_Transaction_Date As Date,  _
                    ByVal Country As String,  _
                    ByVal MOF As String,  _
                    ByVal Skip_Bill As String,  _
                    ByVal QBCustomerID As Integer,  _
                    ByVal QBExportedDate As Date,  _
                    ByVal IsQBReExport As Boolean,  _
                    ByVal QBSyncToken As String,  _
                    ByVal QBError As String,  _
                    ByVal NoOfAttempt As Integer,  _
                    ByVal Instagram As String,  _
                    ByVal Operation_Day1 As Date,  _
                    ByVal Operation_Day_Order_ID1 As Decimal,  _
                    ByVal Shift_ID1 As Decimal,  _
                    ByVal Counter1 As String,  _
                    ByVal Entry_Date1 As Date,  _
                    ByVal Value_Date1 As Date,  _
                    ByVal C_ID1 As Decimal,  _
                    ByVal Total_Labor1 As Decimal,  _
                    ByVal Delete_Flag1 As String,  _
                    ByVal Delete_Date1 As Date,  _
                    ByVal Delete_User1 As String,  _
                    ByVal Delete_Flag2 As String,  _
                    ByVal Delete_User2 As String,  _
                    ByVal Delete_Date2 As Date,  _
                    ByVal Warehouse1 As String,  _
                    ByVal loss As Decimal,  _
                    ByVal _warehouse1 As String,  _
                    ByVal Warehouse2 As String) As WholeSaleRow
            Dim rowWholeSaleRow As WholeSaleRow = CType(Me.NewRow,WholeSaleRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, Operation_Day, Operation_Day_Order_ID, Shift_ID, Counter, Entry_Date, Value_Date, WS_ID, C_ID, Description, Delete_Flag, Delete_Date, Delete_User, Stock_Type, Weight, Weight_995, Labor, Total_Labor, Stone_Type, Warehouse, Total_Weight, modified_By, Name, Account_Balance, Mobile, Mobile2, Ring_Size, Email, Address, Remarks, Active_Date, DOB, Fidelity_Discount, Code, Groups, Title, Block_Clients, Block_Client, Reference, Bday_Flag, Account_Balance_Gold, ThumbImp, Cloud_C_ID, Discount, Image_File_Name, Image_File_Directory, Logo_Small, Logo_Big, Line1, Line2, Line3, Consignment_Line1, Consignment_Line2, Transaction_Type, Gold_Factor, last_Transaction_Date, Country, MOF, Skip_Bill, QBCustomerID, QBExportedDate, IsQBReExport, QBSyncToken, QBError, NoOfAttempt, Instagram, Nothing, Operation_Day1, Operation_Day_Order_ID1, Shift_ID1, Counter1, Entry_Date1, Value_Date1, C_ID1, Total_Labor1, Delete_Flag1, Delete_Date1, Delete_User1, Nothing, Delete_Flag2, Delete_User2, Delete_Date2, Warehouse1, loss, _warehouse1, Warehouse2}
            rowWholeSaleRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowWholeSaleRow)
            Return rowWholeSaleRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As WholeSaleDataTable = CType(MyBase.Clone,WholeSaleDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New WholeSaleDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnID = MyBase.Columns("ID")
            Me.columnOperation_Day = MyBase.Columns("Operation_Day")
            Me.columnOperation_Day_Order_ID = MyBase.Columns("Operation_Day_Order_ID")
            Me.columnShift_ID = MyBase.Columns("Shift_ID")
            Me.columnCounter = MyBase.Columns("Counter")
            Me.columnEntry_Date = MyBase.Columns("Entry_Date")
            Me.columnValue_Date = MyBase.Columns("Value_Date")
            Me.columnWS_ID = MyBase.Columns("WS_ID")
            Me.columnC_ID = MyBase.Columns("C_ID")
            Me.columnDescription = MyBase.Columns("Description")
            Me.columnDelete_Flag = MyBase.Columns("Delete_Flag")
            Me.columnDelete_Date = MyBase.Columns("Delete_Date")
            Me.columnDelete_User = MyBase.Columns("Delete_User")
            Me.columnStock_Type = MyBase.Columns("Stock_Type")
            Me.columnWeight = MyBase.Columns("Weight")
            Me.columnWeight_995 = MyBase.Columns("Weight_995")
            Me.columnLabor = MyBase.Columns("Labor")
            Me.columnTotal_Labor = MyBase.Columns("Total_Labor")
            Me.columnStone_Type = MyBase.Columns("Stone_Type")
            Me.columnWarehouse = MyBase.Columns("Warehouse")
            Me.columnTotal_Weight = MyBase.Columns("Total_Weight")
            Me.columnmodified_By = MyBase.Columns("modified_By")
            Me.columnName = MyBase.Columns("Name")
            Me.columnAccount_Balance = MyBase.Columns("Account_Balance")
            Me.columnMobile = MyBase.Columns("Mobile")
            Me.columnMobile2 = MyBase.Columns("Mobile2")
            Me.columnRing_Size = MyBase.Columns("Ring_Size")
            Me.columnEmail = MyBase.Columns("Email")
            Me.columnAddress = MyBase.Columns("Address")
            Me.columnRemarks = MyBase.Columns("Remarks")
            Me.columnActive_Date = MyBase.Columns("Active_Date")
            Me.columnDOB = MyBase.Columns("DOB")
            Me.columnFidelity_Discount = MyBase.Columns("Fidelity_Discount")
            Me.columnCode = MyBase.Columns("Code")
            Me.columnGroups = MyBase.Columns("Groups")
            Me.columnTitle = MyBase.Columns("Title")
            Me.columnBlock_Clients = MyBase.Columns("Block_Clients")
            Me.columnBlock_Client = MyBase.Columns("Block_Client")
            Me.columnReference = MyBase.Columns("Reference")
            Me.columnBday_Flag = MyBase.Columns("Bday_Flag")
            Me.columnAccount_Balance_Gold = MyBase.Columns("Account_Balance_Gold")
            Me.columnThumbImp = MyBase.Columns("ThumbImp")
            Me.columnCloud_C_ID = MyBase.Columns("Cloud_C_ID")
            Me.columnDiscount = MyBase.Columns("Discount")
            Me.columnImage_File_Name = MyBase.Columns("Image_File_Name")
            Me.columnImage_File_Directory = MyBase.Columns("Image_File_Directory")
            Me.columnLogo_Small = MyBase.Columns("Logo_Small")
            Me.columnLogo_Big = MyBase.Columns("Logo_Big")
            Me.columnLine1 = MyBase.Columns("Line1")
            Me.columnLine2 = MyBase.Columns("Line2")
            Me.columnLine3 = MyBase.Columns("Line3")
            Me.columnConsignment_Line1 = MyBase.Columns("Consignment_Line1")
            Me.columnConsignment_Line2 = MyBase.Columns("Consignment_Line2")
            Me.columnTransaction_Type = MyBase.Columns("Transaction_Type")
            Me.columnGold_Factor = MyBase.Columns("Gold_Factor")
            Me.columnlast_Transaction_Date = MyBase.Columns("last_Transaction_Date")
            Me.columnCountry = MyBase.Columns("Country")
            Me.columnMOF = MyBase.Columns("MOF")
            Me.columnSkip_Bill = MyBase.Columns("Skip_Bill")
            Me.columnQBCustomerID = MyBase.Columns("QBCustomerID")
            Me.columnQBExportedDate = MyBase.Columns("QBExportedDate")
            Me.columnIsQBReExport = MyBase.Columns("IsQBReExport")
            Me.columnQBSyncToken = MyBase.Columns("QBSyncToken")
            Me.columnQBError = MyBase.Columns("QBError")
            Me.columnNoOfAttempt = MyBase.Columns("NoOfAttempt")
            Me.columnInstagram = MyBase.Columns("Instagram")
            Me.columnID1 = MyBase.Columns("ID1")
            Me.columnOperation_Day1 = MyBase.Columns("Operation_Day1")
            Me.columnOperation_Day_Order_ID1 = MyBase.Columns("Operation_Day_Order_ID1")
            Me.columnShift_ID1 = MyBase.Columns("Shift_ID1")
            Me.columnCounter1 = MyBase.Columns("Counter1")
            Me.columnEntry_Date1 = MyBase.Columns("Entry_Date1")
            Me.columnValue_Date1 = MyBase.Columns("Value_Date1")
            Me.columnC_ID1 = MyBase.Columns("C_ID1")
            Me.columnTotal_Labor1 = MyBase.Columns("Total_Labor1")
            Me.columnDelete_Flag1 = MyBase.Columns("Delete_Flag1")
            Me.columnDelete_Date1 = MyBase.Columns("Delete_Date1")
            Me.columnDelete_User1 = MyBase.Columns("Delete_User1")
            Me.columnID2 = MyBase.Columns("ID2")
            Me.columnDelete_Flag2 = MyBase.Columns("Delete_Flag2")
            Me.columnDelete_User2 = MyBase.Columns("Delete_User2")
            Me.columnDelete_Date2 = MyBase.Columns("Delete_Date2")
            Me.columnWarehouse1 = MyBase.Columns("Warehouse1")
            Me.columnloss = MyBase.Columns("loss")
            Me._columnwarehouse1 = MyBase.Columns("warehouse1")
            Me.columnWarehouse2 = MyBase.Columns("Warehouse2")
        End Sub
        
    End Class
    
End Class
