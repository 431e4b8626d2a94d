Partial Public Class DataSet2
    Inherits Global.System.Data.DataSet
    
    Partial Public Class PayrollDataTable
        Inherits Global.System.Data.TypedTableBase(Of PayrollRow)
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event PayrollRowChanged As PayrollRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event PayrollRowDeleting As PayrollRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event PayrollRowDeleted As PayrollRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overloads Sub AddPayrollRow(ByVal row As PayrollRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overloads Function AddPayrollRow( _
                    ByVal User_Name As String,  _
                    ByVal Password As String,  _
                    ByVal Access_Right As Integer,  _
                    ByVal code As String,  _
                    ByVal ThumbImp() As Byte,  _
                    ByVal mobile As String,  _
                    ByVal Rate_Hour As String,  _
                    ByVal Annual_Leave As String,  _
                    ByVal Emergency_Contact As String,  _
                    ByVal Remarks As String,  _
                    ByVal Active_Date As Date,  _
                    ByVal Delete_Flag As String,  _
                    ByVal Delete_User As String,  _
                    ByVal Delete_Date As Date,  _
                    ByVal Image_File_Directory As String,  _
                    ByVal Image_File_name As String,  _
                    ByVal First_Name As String,  _
                    ByVal Last_Name As String,  _
                    ByVal Warehouse As String,  _
                    ByVal Email As String,  _
                    ByVal Basic_Salary As String,  _
                    ByVal Hour_Month As String,  _
                    ByVal Overtime_Flag As String,  _
                    ByVal Overtime_Rate_Hour As String,  _
                    ByVal Generate_Salary_Flag As String,  _
                    ByVal DOB As Date,  _
                    ByVal SSN As String,  _
                    ByVal Job_Title As String,  _
                    ByVal Phone_Number As String,  _
                    ByVal A_ID As String,  _
                    ByVal Entry_Date As Date,  _
                    ByVal Delete_Flag1 As String,  _
                    ByVal Delete_Date1 As Date,  _
                    ByVal Delete_User1 As String,  _
                    ByVal modified_By As String,  _
                    ByVal Status As String,  _
                    ByVal U_ID As String,  _
                    ByVal P_ID As String,  _
                    ByVal Basic_Salary1 As Decimal,  _
                    ByVal Rate_Hour1 As Decimal,  _
                    ByVal Hour_Month1 As Decimal,  _
                    ByVal Overtime_Flag1 As String,  _
                    ByVal Overtime_Rate_Hour1 As Decimal,  _
                    ByVal Working_Hours As Decimal,  _
                    ByVal Total_Earnings As Decimal,  _
                    ByVal Total_Deductions As Decimal,  _
                    ByVal Total_Net As Decimal,  _
                    ByVal Last_Modified As Date,  _
                    ByVal Entry_Date1 As Date,  _
                    ByVal Delete_Flag2 As String,  _
                    ByVal Delete_Date2 As Date,  _
                    ByVal Delete_User2 As String,  _
                    ByVal modified_By1 As String,  _
                    ByVal U_ID1 As String,  _
                    ByVal P_ID1 As String,  _
                    ByVal PD_ID As String,  _
                    ByVal Amount As Decimal,  _
                    ByVal Type As String,  _
                    ByVal Action As String,  _
                    ByVal Last_Modified1 As Date,  _
                    ByVal Month As String,  _
                    ByVal Year As String,  _
                    ByVal Entry_Date2 As Date,  _
                    ByVal Delete_Flag3 As String,  _
                    ByVal Delete_Date3 As Date,  _
                    ByVal Delete_User3 As String,  _
                    ByVal modified_By2 As String,  _
                    ByVal E_ID As String) As PayrollRow
            Dim rowPayrollRow As PayrollRow = CType(Me.NewRow,PayrollRow)
            Dim columnValuesArray() As Object = New Object() {User_Name, Password, Access_Right, Nothing, code, ThumbImp, mobile, Rate_Hour, Annual_Leave, Emergency_Contact, Remarks, Active_Date, Delete_Flag, Delete_User, Delete_Date, Image_File_Directory, Image_File_name, First_Name, Last_Name, Warehouse, Email, Basic_Salary, Hour_Month, Overtime_Flag, Overtime_Rate_Hour, Generate_Salary_Flag, DOB, SSN, Job_Title, Phone_Number, A_ID, Nothing, Entry_Date, Delete_Flag1, Delete_Date1, Delete_User1, modified_By, Status, U_ID, P_ID, Basic_Salary1, Rate_Hour1, Hour_Month1, Overtime_Flag1, Overtime_Rate_Hour1, Working_Hours, Total_Earnings, Total_Deductions, Total_Net, Last_Modified, Nothing, Entry_Date1, Delete_Flag2, Delete_Date2, Delete_User2, modified_By1, U_ID1, P_ID1, PD_ID, Amount, Type, Action, Last_Modified1, Nothing, Month, Year, Entry_Date2, Delete_Flag3, Delete_Date3, Delete_User3, modified_By2, E_ID}
            rowPayrollRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowPayrollRow)
            Return rowPayrollRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As PayrollDataTable = CType(MyBase.Clone,PayrollDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New PayrollDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnUser_Name = MyBase.Columns("User_Name")
            Me.columnPassword = MyBase.Columns("Password")
            Me.columnAccess_Right = MyBase.Columns("Access_Right")
            Me.columnID = MyBase.Columns("ID")
            Me.columncode = MyBase.Columns("code")
            Me.columnThumbImp = MyBase.Columns("ThumbImp")
            Me.columnmobile = MyBase.Columns("mobile")
            Me.columnRate_Hour = MyBase.Columns("Rate_Hour")
            Me.columnAnnual_Leave = MyBase.Columns("Annual_Leave")
            Me.columnEmergency_Contact = MyBase.Columns("Emergency_Contact")
            Me.columnRemarks = MyBase.Columns("Remarks")
            Me.columnActive_Date = MyBase.Columns("Active_Date")
            Me.columnDelete_Flag = MyBase.Columns("Delete_Flag")
            Me.columnDelete_User = MyBase.Columns("Delete_User")
            Me.columnDelete_Date = MyBase.Columns("Delete_Date")
            Me.columnImage_File_Directory = MyBase.Columns("Image_File_Directory")
            Me.columnImage_File_name = MyBase.Columns("Image_File_name")
            Me.columnFirst_Name = MyBase.Columns("First_Name")
            Me.columnLast_Name = MyBase.Columns("Last_Name")
            Me.columnWarehouse = MyBase.Columns("Warehouse")
            Me.columnEmail = MyBase.Columns("Email")
            Me.columnBasic_Salary = MyBase.Columns("Basic_Salary")
            Me.columnHour_Month = MyBase.Columns("Hour_Month")
            Me.columnOvertime_Flag = MyBase.Columns("Overtime_Flag")
            Me.columnOvertime_Rate_Hour = MyBase.Columns("Overtime_Rate_Hour")
            Me.columnGenerate_Salary_Flag = MyBase.Columns("Generate_Salary_Flag")
            Me.columnDOB = MyBase.Columns("DOB")
            Me.columnSSN = MyBase.Columns("SSN")
            Me.columnJob_Title = MyBase.Columns("Job_Title")
            Me.columnPhone_Number = MyBase.Columns("Phone_Number")
            Me.columnA_ID = MyBase.Columns("A_ID")
            Me.columnID1 = MyBase.Columns("ID1")
            Me.columnEntry_Date = MyBase.Columns("Entry_Date")
            Me.columnDelete_Flag1 = MyBase.Columns("Delete_Flag1")
            Me.columnDelete_Date1 = MyBase.Columns("Delete_Date1")
            Me.columnDelete_User1 = MyBase.Columns("Delete_User1")
            Me.columnmodified_By = MyBase.Columns("modified_By")
            Me.columnStatus = MyBase.Columns("Status")
            Me.columnU_ID = MyBase.Columns("U_ID")
            Me.columnP_ID = MyBase.Columns("P_ID")
            Me.columnBasic_Salary1 = MyBase.Columns("Basic_Salary1")
            Me.columnRate_Hour1 = MyBase.Columns("Rate_Hour1")
            Me.columnHour_Month1 = MyBase.Columns("Hour_Month1")
            Me.columnOvertime_Flag1 = MyBase.Columns("Overtime_Flag1")
            Me.columnOvertime_Rate_Hour1 = MyBase.Columns("Overtime_Rate_Hour1")
            Me.columnWorking_Hours = MyBase.Columns("Working_Hours")
            Me.columnTotal_Earnings = MyBase.Columns("Total_Earnings")
            Me.columnTotal_Deductions = MyBase.Columns("Total_Deductions")
            Me.columnTotal_Net = MyBase.Columns("Total_Net")
            Me.columnLast_Modified = MyBase.Columns("Last_Modified")
            Me.columnID2 = MyBase.Columns("ID2")
            Me.columnEntry_Date1 = MyBase.Columns("Entry_Date1")
            Me.columnDelete_Flag2 = MyBase.Columns("Delete_Flag2")
            Me.columnDelete_Date2 = MyBase.Columns("Delete_Date2")
            Me.columnDelete_User2 = MyBase.Columns("Delete_User2")
            Me.columnmodified_By1 = MyBase.Columns("modified_By1")
            Me.columnU_ID1 = MyBase.Columns("U_ID1")
            Me.columnP_ID1 = MyBase.Columns("P_ID1")
            Me.columnPD_ID = MyBase.Columns("PD_ID")
            Me.columnAmount = MyBase.Columns("Amount")
            Me.columnType = MyBase.Columns("Type")
            Me.columnAction = MyBase.Columns("Action")
            Me.columnLast_Modified1 = MyBase.Columns("Last_Modified1")
            Me.columnID3 = MyBase.Columns("ID3")
            Me.columnMonth = MyBase.Columns("Month")
            Me.columnYear = MyBase.Columns("Year")
            Me.columnEntry_Date2 = MyBase.Columns("Entry_Date2")
            Me.columnDelete_Flag3 = MyBase.Columns("Delete_Flag3")
            Me.columnDelete_Date3 = MyBase.Columns("Delete_Date3")
            Me.columnDelete_User3 = MyBase.Columns("Delete_User3")
            Me.columnmodified_By2 = MyBase.Columns("modified_By2")
            Me.columnE_ID = MyBase.Columns("E_ID")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Private Sub InitClass()
            Me.columnUser_Name = New Global.System.Data.DataColumn("User_Name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUser_Name)
            Me.columnPassword = New Global.System.Data.DataColumn("Password", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPassword)
            Me.columnAccess_Right = New Global.System.Data.DataColumn("Access_Right", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAccess_Right)
            Me.columnID = New Global.System.Data.DataColumn("ID", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID)
            Me.columncode = New Global.System.Data.DataColumn("code", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncode)
            Me.columnThumbImp = New Global.System.Data.DataColumn("ThumbImp", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnThumbImp)
            Me.columnmobile = New Global.System.Data.DataColumn("mobile", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnmobile)
            Me.columnRate_Hour = New Global.System.Data.DataColumn("Rate_Hour", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRate_Hour)
            Me.columnAnnual_Leave = New Global.System.Data.DataColumn("Annual_Leave", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAnnual_Leave)
            Me.columnEmergency_Contact = New Global.System.Data.DataColumn("Emergency_Contact", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEmergency_Contact)
            Me.columnRemarks = New Global.System.Data.DataColumn("Remarks", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRemarks)
            Me.columnActive_Date = New Global.System.Data.DataColumn("Active_Date", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnActive_Date)
            Me.columnDelete_Flag = New Global.System.Data.DataColumn("Delete_Flag", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDelete_Flag)
            Me.columnDelete_User = New Global.System.Data.DataColumn("Delete_User", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDelete_User)
            Me.columnDelete_Date = New Global.System.Data.DataColumn("Delete_Date", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDelete_Date)
            Me.columnImage_File_Directory = New Global.System.Data.DataColumn("Image_File_Directory", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnImage_File_Directory)
            Me.columnImage_File_name = New Global.System.Data.DataColumn("Image_File_name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnImage_File_name)
            Me.columnFirst_Name = New Global.System.Data.DataColumn("First_Name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFirst_Name)
            Me.columnLast_Name = New Global.System.Data.DataColumn("Last_Name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLast_Name)
            Me.columnWarehouse = New Global.System.Data.DataColumn("Warehouse", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWarehouse)
            Me.columnEmail = New Global.System.Data.DataColumn("Email", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEmail)
            Me.columnBasic_Salary = New Global.System.Data.DataColumn("Basic_Salary", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBasic_Salary)
            Me.columnHour_Month = New Global.System.Data.DataColumn("Hour_Month", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHour_Month)
            Me.columnOvertime_Flag = New Global.System.Data.DataColumn("Overtime_Flag", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOvertime_Flag)
            Me.columnOvertime_Rate_Hour = New Global.System.Data.DataColumn("Overtime_Rate_Hour", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOvertime_Rate_Hour)
            Me.columnGenerate_Salary_Flag = New Global.System.Data.DataColumn("Generate_Salary_Flag", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGenerate_Salary_Flag)
            Me.columnDOB = New Global.System.Data.DataColumn("DOB", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDOB)
            Me.columnSSN = New Global.System.Data.DataColumn("SSN", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSSN)
            Me.columnJob_Title = New Global.System.Data.DataColumn("Job_Title", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJob_Title)
            Me.columnPhone_Number = New Global.System.Data.DataColumn("Phone_Number", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPhone_Number)
            Me.columnA_ID = New Global.System.Data.DataColumn("A_ID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA_ID)
            Me.columnID1 = New Global.System.Data.DataColumn("ID1", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID1)
            Me.columnEntry_Date = New Global.System.Data.DataColumn("Entry_Date", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEntry_Date)
            Me.columnDelete_Flag1 = New Global.System.Data.DataColumn("Delete_Flag1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDelete_Flag1)
            Me.columnDelete_Date1 = New Global.System.Data.DataColumn("Delete_Date1", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDelete_Date1)
            Me.columnDelete_User1 = New Global.System.Data.DataColumn("Delete_User1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDelete_User1)
            Me.columnmodified_By = New Global.System.Data.DataColumn("modified_By", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnmodified_By)
            Me.columnStatus = New Global.System.Data.DataColumn("Status", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStatus)
            Me.columnU_ID = New Global.System.Data.DataColumn("U_ID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnU_ID)
            Me.columnP_ID = New Global.System.Data.DataColumn("P_ID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnP_ID)
            Me.columnBasic_Salary1 = New Global.System.Data.DataColumn("Basic_Salary1", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBasic_Salary1)
            Me.columnRate_Hour1 = New Global.System.Data.DataColumn("Rate_Hour1", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRate_Hour1)
            Me.columnHour_Month1 = New Global.System.Data.DataColumn("Hour_Month1", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHour_Month1)
            Me.columnOvertime_Flag1 = New Global.System.Data.DataColumn("Overtime_Flag1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOvertime_Flag1)
            Me.columnOvertime_Rate_Hour1 = New Global.System.Data.DataColumn("Overtime_Rate_Hour1", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOvertime_Rate_Hour1)
            Me.columnWorking_Hours = New Global.System.Data.DataColumn("Working_Hours", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWorking_Hours)
            Me.columnTotal_Earnings = New Global.System.Data.DataColumn("Total_Earnings", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotal_Earnings)
            Me.columnTotal_Deductions = New Global.System.Data.DataColumn("Total_Deductions", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotal_Deductions)
            Me.columnTotal_Net = New Global.System.Data.DataColumn("Total_Net", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotal_Net)
            Me.columnLast_Modified = New Global.System.Data.DataColumn("Last_Modified", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLast_Modified)
            Me.columnID2 = New Global.System.Data.DataColumn("ID2", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID2)
            Me.columnEntry_Date1 = New Global.System.Data.DataColumn("Entry_Date1", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEntry_Date1)
            Me.columnDelete_Flag2 = New Global.System.Data.DataColumn("Delete_Flag2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDelete_Flag2)
            Me.columnDelete_Date2 = New Global.System.Data.DataColumn("Delete_Date2", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDelete_Date2)
            Me.columnDelete_User2 = New Global.System.Data.DataColumn("Delete_User2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDelete_User2)
            Me.columnmodified_By1 = New Global.System.Data.DataColumn("modified_By1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnmodified_By1)
            Me.columnU_ID1 = New Global.System.Data.DataColumn("U_ID1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnU_ID1)
            Me.columnP_ID1 = New Global.System.Data.DataColumn("P_ID1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnP_ID1)
            Me.columnPD_ID = New Global.System.Data.DataColumn("PD_ID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPD_ID)
            Me.columnAmount = New Global.System.Data.DataColumn("Amount", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAmount)
            Me.columnType = New Global.System.Data.DataColumn("Type", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnType)
            Me.columnAction = New Global.System.Data.DataColumn("Action", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAction)
            Me.columnLast_Modified1 = New Global.System.Data.DataColumn("Last_Modified1", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLast_Modified1)
            Me.columnID3 = New Global.System.Data.DataColumn("ID3", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID3)
            Me.columnMonth = New Global.System.Data.DataColumn("Month", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMonth)
            Me.columnYear = New Global.System.Data.DataColumn("Year", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnYear)
            Me.columnEntry_Date2 = New Global.System.Data.DataColumn("Entry_Date2", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEntry_Date2)
            Me.columnDelete_Flag3 = New Global.System.Data.DataColumn("Delete_Flag3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDelete_Flag3)
            Me.columnDelete_Date3 = New Global.System.Data.DataColumn("Delete_Date3", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDelete_Date3)
            Me.columnDelete_User3 = New Global.System.Data.DataColumn("Delete_User3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDelete_User3)
            Me.columnmodified_By2 = New Global.System.Data.DataColumn("modified_By2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnmodified_By2)
            Me.columnE_ID = New Global.System.Data.DataColumn("E_ID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnE_ID)
            Me.columnUser_Name.MaxLength = 50
            Me.columnPassword.MaxLength = 50
            Me.columnID.AutoIncrement = true
            Me.columnID.AutoIncrementSeed = -1
            Me.columnID.AutoIncrementStep = -1
            Me.columnID.AllowDBNull = false
            Me.columnID.ReadOnly = true
            Me.columncode.MaxLength = 255
            Me.columnmobile.MaxLength = 50
            Me.columnRate_Hour.MaxLength = 50
            Me.columnAnnual_Leave.MaxLength = 50
            Me.columnEmergency_Contact.MaxLength = 500
            Me.columnRemarks.MaxLength = 500
            Me.columnDelete_Flag.MaxLength = 10
            Me.columnDelete_User.MaxLength = 50
            Me.columnImage_File_Directory.MaxLength = 300
            Me.columnImage_File_name.MaxLength = 300
            Me.columnFirst_Name.MaxLength = 50
            Me.columnLast_Name.MaxLength = 50
            Me.columnWarehouse.MaxLength = 50
            Me.columnEmail.MaxLength = 50
            Me.columnBasic_Salary.MaxLength = 50
            Me.columnHour_Month.MaxLength = 50
            Me.columnOvertime_Flag.MaxLength = 50
            Me.columnOvertime_Rate_Hour.MaxLength = 50
            Me.columnGenerate_Salary_Flag.MaxLength = 10
            Me.columnSSN.MaxLength = 50
            Me.columnJob_Title.MaxLength = 50
            Me.columnPhone_Number.MaxLength = 50
            Me.columnA_ID.MaxLength = 10
            Me.columnID1.AutoIncrement = true
            Me.columnID1.AutoIncrementSeed = -1
            Me.columnID1.AutoIncrementStep = -1
            Me.columnID1.AllowDBNull = false
            Me.columnID1.ReadOnly = true
            Me.columnDelete_Flag1.MaxLength = 10
            Me.columnDelete_User1.MaxLength = 50
            Me.columnmodified_By.MaxLength = 50
            Me.columnStatus.MaxLength = 50
            Me.columnU_ID.MaxLength = 10
            Me.columnP_ID.MaxLength = 10
            Me.columnOvertime_Flag1.MaxLength = 10
            Me.columnID2.AutoIncrement = true
            Me.columnID2.AutoIncrementSeed = -1
            Me.columnID2.AutoIncrementStep = -1
            Me.columnID2.AllowDBNull = false
            Me.columnID2.ReadOnly = true
            Me.columnDelete_Flag2.MaxLength = 10
            Me.columnDelete_User2.MaxLength = 50
            Me.columnmodified_By1.MaxLength = 50
            Me.columnU_ID1.MaxLength = 10
            Me.columnP_ID1.MaxLength = 10
            Me.columnPD_ID.MaxLength = 10
            Me.columnType.MaxLength = 50
            Me.columnAction.MaxLength = 50
            Me.columnID3.AutoIncrement = true
            Me.columnID3.AutoIncrementSeed = -1
            Me.columnID3.AutoIncrementStep = -1
            Me.columnID3.AllowDBNull = false
            Me.columnID3.ReadOnly = true
            Me.columnMonth.MaxLength = 50
            Me.columnYear.MaxLength = 50
            Me.columnDelete_Flag3.MaxLength = 10
            Me.columnDelete_User3.MaxLength = 50
            Me.columnmodified_By2.MaxLength = 50
            Me.columnE_ID.MaxLength = 50
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Function NewPayrollRow() As PayrollRow
            Return CType(Me.NewRow,PayrollRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New PayrollRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(PayrollRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent PayrollRowChanged(Me, New PayrollRowChangeEvent(CType(e.Row,PayrollRow), e.Action))
        End Sub
        
    End Class
    
End Class
