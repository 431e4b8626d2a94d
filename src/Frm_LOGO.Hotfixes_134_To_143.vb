Imports System.Data.SqlClient
Imports Microsoft.Reporting.WinForms
Partial Public Class Frm_LOGO
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Four ALTER statements run as one batch without a transaction. Tables altered before a
    ''' failing statement keep their new type, and the whole step is still logged as Failure.
    ''' </summary>
    Public Sub Execute_HF_134()
        Try
            ' Open is inside the Try, so a connection failure here is logged as 134/1 Failure and
            ' no ALTER is sent.
            con.Open()
            ' Converting to numeric(18,2) keeps two decimals, so an existing Amount_LBP of
            ' 1500.456 becomes 1500.46. A value needing more than 16 digits before the point
            ' cannot be converted and raises an error.
            Dim command2 As SqlCommand = New SqlCommand("
         Alter Table Expense_Payment_Details
         Alter Column Amount_LBP numeric(18,2)
        Alter Table Supplier_Payment_Details
         Alter Column Amount_LBP numeric(18,2)
        Alter Table Client_PV_Details
         Alter Column Amount_LBP numeric(18,2)
        Alter Table Client_Payment_Details
         Alter Column Amount_LBP numeric(18,2)
     

                      ", con)
            ' The four tables are altered in the order written, so Expense_Payment_Details changes
            ' first and Client_Payment_Details last.
            command2.ExecuteNonQuery()
            con.Close()
            ' The literal pieces joined with & give the same insert text a single literal would,
            ' and only the timestamp varies between runs of this sub-step.
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','" & "5.10.7.1" & "','" & "134" & "','" & "1" & "','" & "Ok" & "')"
            ' sql_Statement must hold this Ok row when Create_DB_Version is entered, since that
            ' call receives nothing else from this method.
            Create_DB_Version()
        Catch ex As Exception
            ' Close also runs here so that the next step's Open does not find the connection still
            ' open. Closing a connection that is already closed is allowed.
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','" & "5.10.7.1" & "','" & "134" & "','" & "1" & "','" & "Failure" & "')"
            Create_DB_Version()
        End Try

    End Sub

    ''' <summary>
    ''' Adding a column that already exists raises an error, so running this step a second time ends
    ''' in the Failure branch.
    ''' </summary>
    Public Sub Execute_HF_135()
        Try
            con.Open()
            ' Three nullable text columns go to Product and one width change goes to
            ' Inventory_Audit_Log. All four are in one command with one log row, 135/1.
            Dim command2 As SqlCommand = New SqlCommand("
         Alter Table Product
        add External_Ref_Number nvarchar(50)
          Alter Table Product
       add Job_Description nvarchar(500)
         Alter Table Product
      add  Job_Charge nvarchar(50)
    Alter Table Inventory_Audit_Log
         Alter Column Source nvarchar(500)

                      ", con)
            ' Setting Inventory_Audit_Log.Source to nvarchar(500) fails if any existing Source
            ' text is longer than 500 characters, because that data would no longer fit. The
            ' sub-step is then logged Failure.
            command2.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','" & "5.10.7.1" & "','" & "135" & "','" & "1" & "','" & "Ok" & "')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','" & "5.10.7.1" & "','" & "135" & "','" & "1" & "','" & "Failure" & "')"
            Create_DB_Version()
        End Try

    End Sub

    ''' <summary>
    ''' Three separate Try blocks, so the fill and the Z_Receipt_Manager change still run when the
    ''' ADD fails.
    ''' </summary>
    Public Sub Execute_HF_136()
        Try
            con.Open()
            ' The ADD must run in its own command before the UPDATE. A batch that references a
            ' column added in that same batch fails to compile.
            Dim command2 As SqlCommand = New SqlCommand("
             Alter table Gold_Purchase_Details
             Add Piece_Weight numeric(18,2)

                      ", con)
            ' A second run finds Piece_Weight already present, so this ADD throws and logs 136/1
            ' Failure. The fill below still runs against the existing column.
            command2.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','" & "5.10.7.1" & "','" & "136" & "','" & "1" & "','" & "Ok" & "')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','" & "5.10.7.1" & "','" & "136" & "','" & "1" & "','" & "Failure" & "')"
            Create_DB_Version()
        End Try
        Try
            con.Open()
            Dim command3 As SqlCommand = New SqlCommand("
             Update Gold_Purchase_Details
             Set Piece_Weight = Weight  Where Piece_Weight is Null

                      ", con)
            ' Example: a row with Weight 3.75 and Piece_Weight NULL gets Piece_Weight 3.75. A row
            ' whose Weight is NULL keeps a NULL Piece_Weight and matches the filter again on every
            ' later run.
            command3.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','" & "5.10.7.1" & "','" & "136" & "','" & "2" & "','" & "Ok" & "')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','" & "5.10.7.1" & "','" & "136" & "','" & "2" & "','" & "Failure" & "')"
            Create_DB_Version()
        End Try
        Try
            con.Open()
            ' Address is set to nvarchar(500) here, while Execute_HF_127 in the other part of
            ' Frm_LOGO sets the same column to nvarchar(max). Going down to 500 fails if any
            ' stored Address is longer than 500 characters, which leaves the column unchanged and
            ' logs 136/3 as Failure.
            Dim command4 As SqlCommand = New SqlCommand("
            Alter table Z_Receipt_Manager
            Alter Column Address nvarchar(500)

                      ", con)
            command4.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','" & "5.10.7.1" & "','" & "136" & "','" & "3" & "','" & "Ok" & "')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','" & "5.10.7.1" & "','" & "136" & "','" & "3" & "','" & "Failure" & "')"
            Create_DB_Version()
        End Try
    End Sub

    ''' <summary>
    ''' Four separate ALTER statements, so columns added before a failing one stay in place.
    ''' </summary>
    Public Sub Execute_HF_137()
        Try
            con.Open()
            ' On a second run the first ADD throws because Service_Selling_Carat already exists,
            ' so 137/1 is logged Failure even when the later columns are in place.
            Dim command2 As SqlCommand = New SqlCommand("
             Alter table Z_Item_Details_Sheet
             Add Service_Selling_Carat numeric(18,2)
            Alter table Z_Item_Details_Sheet
             Add Service_Selling_Price numeric(18,2) 
            Alter table Z_Item_Details_Sheet
            Add Gold995 numeric(18,2)
            Alter table Z_Item_Details_Sheet
            Add OverallSelling numeric(18,2)

                      ", con)
            command2.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','" & "5.10.7.1" & "','" & "137" & "','" & "1" & "','" & "Ok" & "')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','" & "5.10.7.1" & "','" & "137" & "','" & "1" & "','" & "Failure" & "')"
            Create_DB_Version()
        End Try
    End Sub

    ''' <summary>
    ''' Two steps, with HF_SUB_ID 1 and 2 telling them apart in HF_LOG.
    ''' </summary>
    Public Sub Execute_HF_138()
        Try
            con.Open()
            ' Action becomes nvarchar(500) and shorter stored entries are kept. If any existing
            ' Action text is longer than 500 characters, the change is refused and 138/1 is logged
            ' Failure.
            Dim command2 As SqlCommand = New SqlCommand("
             Alter table Gems_Audit_Log
            Alter Column Action nvarchar(500)
                      ", con)
            command2.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','" & "5.10.7.2" & "','" & "138" & "','" & "1" & "','" & "Ok" & "')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','" & "5.10.7.2" & "','" & "138" & "','" & "1" & "','" & "Failure" & "')"
            Create_DB_Version()
        End Try
        Try
            con.Open()
            ' Subject and Body change in one command and share sub-step 2. Body becomes
            ' nvarchar(max), so bodies beyond 4000 characters fit after this.
            Dim command3 As SqlCommand = New SqlCommand("
            Alter table Email_Logging
            Alter Column Subject nvarchar(500)
            Alter table Email_Logging
            Alter Column Body nvarchar(Max)
                      ", con)
            command3.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','" & "5.10.7.2" & "','" & "138" & "','" & "2" & "','" & "Ok" & "')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','" & "5.10.7.2" & "','" & "138" & "','" & "2" & "','" & "Failure" & "')"
            Create_DB_Version()
        End Try
    End Sub
    ''' <summary>
    ''' Adds Invoice_Number_Barcode to Z_Invoice as nvarchar(50) in one sub-step, 139/1, under
    ''' version 5.10.7.2. Existing invoices get NULL in it.
    ''' </summary>
    Public Sub Execute_HF_139()
        Try
            con.Open()
            Dim command2 As SqlCommand = New SqlCommand("
            Alter table Z_Invoice
            Add Invoice_Number_Barcode nvarchar(50)
                      ", con)
            command2.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','" & "5.10.7.2" & "','" & "139" & "','" & "1" & "','" & "Ok" & "')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','" & "5.10.7.2" & "','" & "139" & "','" & "1" & "','" & "Failure" & "')"
            Create_DB_Version()
        End Try
    End Sub

    ''' <summary>
    ''' Three ADD steps and two fill steps, each in its own Try, so one failure does not stop the
    ''' rest.
    ''' </summary>
    Public Sub Execute_HF_140()
        ' Sub-step 1 works on Stones_Inventory. The ADDs for Purchase_Order_Details and
        ' Gems_Audit_Log follow in their own Try blocks, each with its own HF_LOG row.
        Try
            con.Open()
            ' One ALTER TABLE with a comma-separated ADD list is a single statement, so the three
            ' columns appear together or not at all. This differs from the separate ALTERs packed
            ' into one command elsewhere in this class.
            Dim command2 As SqlCommand = New SqlCommand("
            Alter table Stones_Inventory
            Add 
             TD_Percentage nvarchar(50),         
             Table_Percentage nvarchar(50),
             Laser char(10);
          
                      ", con)
            command2.ExecuteNonQuery()
            con.Close()

            ' HF_140 and HF_141 log under version 5.10.7.3.
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','" & "5.10.7.3" & "','" & "140" & "','" & "1" & "','" & "Ok" & "')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','" & "5.10.7.3" & "','" & "140" & "','" & "1" & "','" & "Failure" & "')"
            Create_DB_Version()
        End Try
        Try
            con.Open()
            ' Purchase_Order_Details gets the three columns as sub-step 3 although it runs second,
            ' so HF_140 rows reach HF_LOG in the order 1, 3, 2, 4, 5.
            Dim command3 As SqlCommand = New SqlCommand("
           Alter table  Purchase_Order_Details
            Add 
             TD_Percentage nvarchar(50),         
             Table_Percentage nvarchar(50),
             Laser char(10);

                      ", con)
            command3.ExecuteNonQuery()
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','" & "5.10.7.3" & "','" & "140" & "','" & "3" & "','" & "Ok" & "')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','" & "5.10.7.3" & "','" & "140" & "','" & "3" & "','" & "Failure" & "')"
            Create_DB_Version()
        End Try
        Try
            con.Open()
            ' Only TD_Percentage decides which rows are filled. On every row where it is null,
            ' Table_Percentage and Laser are overwritten as well.
            Dim command4 As SqlCommand = New SqlCommand("
           Update Stones_Inventory
            Set TD_Percentage ='', Table_Percentage ='',Laser='0' where TD_Percentage is Null;
                       ", con)
            ' Example: a stone row with NULL TD_Percentage gets Laser '0' and both percentage
            ' columns set as above. A row where TD_Percentage already has text is skipped even if
            ' Laser is still NULL.
            command4.ExecuteNonQuery()
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','" & "5.10.7.3" & "','" & "140" & "','" & "2" & "','" & "Ok" & "')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','" & "5.10.7.3" & "','" & "140" & "','" & "2" & "','" & "Failure" & "')"
            Create_DB_Version()
        End Try
        Try
            con.Open()
            ' This fill targets Purchase_Order_Details and runs after that table's ADD, logged
            ' 140/3, so on a first run the columns exist by the time it reaches them.
            Dim command5 As SqlCommand = New SqlCommand("
                      Update  Purchase_Order_Details
            Set TD_Percentage ='', Table_Percentage ='',Laser='0' where TD_Percentage is Null
            ", con)
            command5.ExecuteNonQuery()
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','" & "5.10.7.3" & "','" & "140" & "','" & "4" & "','" & "Ok" & "')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','" & "5.10.7.3" & "','" & "140" & "','" & "4" & "','" & "Failure" & "')"
            Create_DB_Version()
        End Try
        Try
            con.Open()
            ' Gems_Audit_Log receives the same three columns as sub-step 5. No fill step follows,
            ' so existing audit rows keep NULL in all three.
            Dim command3 As SqlCommand = New SqlCommand("
           Alter table  Gems_Audit_Log
            Add 
             TD_Percentage nvarchar(50),         
             Table_Percentage nvarchar(50),
             Laser char(10);

                      ", con)
            command3.ExecuteNonQuery()
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','" & "5.10.7.3" & "','" & "140" & "','" & "5" & "','" & "Ok" & "')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','" & "5.10.7.3" & "','" & "140" & "','" & "5" & "','" & "Failure" & "')"
            Create_DB_Version()
        End Try
    End Sub
    ''' <summary>
    ''' Both settings columns are added in one command. If the first already exists, that run is
    ''' logged as Failure.
    ''' </summary>
    Public Sub Execute_HF_141()
        Try
            con.Open()
            ' Neither new column is seeded, so existing config rows read NULL in Bday_SMS_Template
            ' and Diamond_PO_Margin_Profit_Default until something writes them.
            Dim command2 As SqlCommand = New SqlCommand("
            Alter Table VELTENIX_CONFIG
            Add Bday_SMS_Template nvarchar(500)
            Alter Table VELTENIX_Config
            Add Diamond_PO_Margin_Profit_Default nvarchar(50)
          
                      ", con)
            command2.ExecuteNonQuery()
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','" & "5.10.7.3" & "','" & "141" & "','" & "1" & "','" & "Ok" & "')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','" & "5.10.7.3" & "','" & "141" & "','" & "1" & "','" & "Failure" & "')"
            Create_DB_Version()
        End Try

    End Sub
    ''' <summary>
    ''' Two steps. The second adds six stone columns to Z_Invoice_Details and an image column to
    ''' Z_Item_Details_Sheet in one batch.
    ''' </summary>
    Public Sub Execute_HF_142()
        Try
            con.Open()
            ' Image_DB2 on Inventory has its own Try, so its result is logged apart as 142/1, and
            ' a failure here does not stop the stone columns below.
            Dim command2 As SqlCommand = New SqlCommand("
            Alter Table Inventory
           Add Image_DB2 image
          
                      ", con)
            command2.ExecuteNonQuery()
            con.Close()

            ' HF_142 and HF_143 log under version 5.10.7.4.
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','" & "5.10.7.4" & "','" & "142" & "','" & "1" & "','" & "Ok" & "')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','" & "5.10.7.4" & "','" & "142" & "','" & "1" & "','" & "Failure" & "')"
            Create_DB_Version()
        End Try
        Try
            con.Open()
            ' An error from any of the seven ADDs, such as a column that already exists on a
            ' second run, makes ExecuteNonQuery throw. HF_LOG then holds a single Failure row for
            ' 142/2 with no sign of which ADD failed.
            Dim command2 As SqlCommand = New SqlCommand("
            Alter Table Z_Invoice_Details
           Add Clarity nvarchar(50)
        Alter Table Z_Invoice_Details
           Add Stone_Color nvarchar(50)
            Alter Table Z_Invoice_Details
           Add Cut nvarchar(50)
             Alter Table Z_Invoice_Details
           Add Certificate_Type nvarchar(50)
      Alter Table Z_Invoice_Details
           Add Certificate_Number nvarchar(50)  
        Alter Table Z_Invoice_Details
           Add Dimensions nvarchar(50)
             Alter Table Z_Item_Details_Sheet
           Add Image_DB2 Image
          
                      ", con)
            command2.ExecuteNonQuery()
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','" & "5.10.7.4" & "','" & "142" & "','" & "2" & "','" & "Ok" & "')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','" & "5.10.7.4" & "','" & "142" & "','" & "2" & "','" & "Failure" & "')"
            Create_DB_Version()
        End Try
    End Sub
    ''' <summary>
    ''' Four steps: add the snapshot totals, zero them, add the button caption columns, then fill
    ''' the captions.
    ''' </summary>
    Public Sub Execute_HF_143()
        ' HF_143 has four sub-steps, each in its own Try, logged 143/1 to 143/4 in the order they
        ' run.
        Try
            con.Open()
            ' The twelve totals are added by one ADD statement, so they appear together or not at
            ' all. Each is numeric(18,2) and starts as NULL until the next sub-step zeroes it.
            Dim command2 As SqlCommand = New SqlCommand("
            Alter Table Inventory_Snapshot
           Add Gold_Weight_Piece numeric(18, 2),
            Gold_Weight_Bulk numeric(18, 2),
            Gold_PO numeric(18, 2),
            Diamond_PO numeric(18, 2),
            Funds numeric(18, 2),
            Gems_Certified numeric(18, 2),
            Gems_Loose numeric(18, 2),
            Clients_Money numeric(18, 2),
            Clients_Gold numeric(18, 2),
            Supplier_Gold numeric(18, 2),
            Supplier_Money numeric(18, 2),
            Expenses_Money numeric(18, 2);

          
                      ", con)
            command2.ExecuteNonQuery()
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','" & "5.10.7.4" & "','" & "143" & "','" & "1" & "','" & "Ok" & "')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','" & "5.10.7.4" & "','" & "143" & "','" & "1" & "','" & "Failure" & "')"
            Create_DB_Version()
        End Try
        ' The zeroing is a separate command after the ADD, so the twelve columns already exist
        ' when this UPDATE is compiled.
        Try
            con.Open()
            ' Gold_Weight_Piece and Gold_Weight_Bulk are given the text '0', which converts to the
            ' numeric 0.00, while the other ten take the number 0 directly. Only Gold_Weight_Piece
            ' decides which rows change.
            Dim command2 As SqlCommand = New SqlCommand("
           Update Inventory_Snapshot
           Set Gold_Weight_Piece ='0',Gold_Weight_Bulk='0',Gold_PO=0,
            Diamond_PO =0,Funds=0,Gems_Certified =0,Gems_Loose =0,
            Clients_Money = 0,
            Clients_Gold = 0,
            Supplier_Gold = 0,
            Supplier_Money = 0,
            Expenses_Money = 0 where Gold_Weight_Piece is null;

          
                      ", con)
            ' Example: a snapshot row written before the ADD ends up with 0.00 in all twelve
            ' totals. A row whose Gold_Weight_Piece already holds a value keeps every total as it
            ' is, even ones still NULL.
            command2.ExecuteNonQuery()
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','" & "5.10.7.4" & "','" & "143" & "','" & "2" & "','" & "Ok" & "')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','" & "5.10.7.4" & "','" & "143" & "','" & "2" & "','" & "Failure" & "')"
            Create_DB_Version()
        End Try
        Try
            con.Open()
            ' Eight caption columns are added in one statement. The next step fills them only
            ' where Gems_Inventory_B1 is null.
            Dim command2 As SqlCommand = New SqlCommand("
            Alter Table VELTENIX_Config
           Add 
            Gems_Inventory_B1 nvarchar(50),
            Gems_Inventory_B2 nvarchar(50),
            Gems_Inventory_B3 nvarchar(50),
            Gems_Inventory_B4 nvarchar(50),
            Gems_Inventory_B5 nvarchar(50),
            Invoice_Print_B1 nvarchar(50),
            Invoice_Print_B2 nvarchar(50),
            Invoice_Print_B3 nvarchar(50)
           ;          
                      ", con)
            command2.ExecuteNonQuery()
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','" & "5.10.7.4" & "','" & "143" & "','" & "3" & "','" & "Ok" & "')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','" & "5.10.7.4" & "','" & "143" & "','" & "3" & "','" & "Failure" & "')"
            Create_DB_Version()
        End Try
        ' The captions are seeded in their own command after the ADD logged as 143/3, because this
        ' UPDATE names columns that must exist when it is compiled.
        Try
            con.Open()
            ' Example: a config row whose Gems_Inventory_B1 is NULL receives all eight captions. A
            ' row where B1 already has any text keeps all eight as they are, even if the
            ' Invoice_Print columns are still NULL.
            Dim command2 As SqlCommand = New SqlCommand("
           Update VELTENIX_Config
           Set 
            Gems_Inventory_B1 ='PRINT LISTING COST',
            Gems_Inventory_B2 ='PRINT CATALOG',
            Gems_Inventory_B3 ='PRINT LISTING RETAIL',
            Gems_Inventory_B4 ='PRINT LISTING RETAIL NO PRICE',
            Gems_Inventory_B5 ='PRINT LISTING',
            Invoice_Print_B1 ='Print Inn A4',
            Invoice_Print_B2 ='INV Template2',
            Invoice_Print_B3 ='INV Template3' Where Gems_Inventory_B1 is Null
           ;          
                      ", con)
            ' Each caption literal is well under the 50-character width of its column, so none is
            ' cut short; the longest, for Gems_Inventory_B4, is 29 characters.
            command2.ExecuteNonQuery()
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','" & "5.10.7.4" & "','" & "143" & "','" & "4" & "','" & "Ok" & "')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','" & "5.10.7.4" & "','" & "143" & "','" & "4" & "','" & "Failure" & "')"
            Create_DB_Version()
        End Try

    End Sub


End Class
