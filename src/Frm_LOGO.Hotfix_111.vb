' Applies schema hotfix 111 as ten independent steps, each adding or changing one column in the
' SQL Server database reached through the shared con connection. Every step follows the same
' cycle: open con, run one ALTER TABLE, close con, then put an HF_LOG insert marked Ok or Failure,
' carrying the step's sub ID, into the shared sql_Statement field and call Create_DB_Version. A
' step that throws is caught, so its Failure row is recorded and the next step still runs. Steps 1
' to 8 extend Inventory_Service_Details, step 9 extends Z_Invoice and step 10 widens a column in
' Email_Logging.
Imports SyriLix.cls_Global_Info
Imports System.Data.SqlClient
Partial Public Class Frm_LOGO
    Inherits Form

    ''' <summary>
    ''' Runs the steps strictly in sub ID order 1 to 10 and returns nothing, and no exception
    ''' escapes it, so the outcome is visible only through the HF_LOG rows. On a second run against
    ''' an already patched database the ADD steps raise errors because the columns exist, so sub IDs
    ''' 1 to 9 are logged as Failure, while step 10, which only redefines an existing column, can
    ''' succeed again and be logged Ok.
    ''' </summary>
    Public Sub Execute_HF_111()
        '--- HF ID: 111 , SUB ID: 1
        Try
            ' con is opened and closed inside each step rather than once for the whole method, so
            ' every step starts from a closed connection whatever the previous step did.
            con.Open()
            ' Weight is numeric(18,2): up to 16 digits before the point and 2 after, so a value
            ' such as 12.345 is stored as 12.35.
            Dim cmd As New SqlCommand("
          
            Alter Table Inventory_Service_Details
           Add Weight numeric(18,2)
                ", con)
            ' A schema error such as a missing table or a duplicate column surfaces here, sending
            ' control to the Catch while the connection is still open.
            cmd.ExecuteNonQuery()

            con.Close()
            ' The timestamp uses the invariant culture and a literal T, so its format does not
            ' depend on the machine's regional settings; 24-hour HH writes 2 PM as T14 rather than
            ' T02. The HF_ID and HF_SUB_ID pair identifies this step in the log.
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.4.0','111','1','Ok')"
            ' The assignment above stays directly before this call, so sql_Statement holds this
            ' step's Ok row when Create_DB_Version runs.
            Create_DB_Version()
        Catch ex As Exception
            ' Close is needed here because the failure may have happened after Open succeeded;
            ' calling Close on an already closed SqlConnection does nothing, so this line also
            ' works when Open itself threw.
            con.Close()
            ' Identical to the success row except that Status is Failure; nothing from ex is
            ' written into the row.
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.4.0','111','1','Failure')"
            Create_DB_Version()
        End Try
        '--- HF ID: 111 , SUB ID: 2
        Try
            con.Open()
            Dim cmd As New SqlCommand("
          
            Alter Table Inventory_Service_Details
           Add Notes nvarchar(500)
                ", con)
            cmd.ExecuteNonQuery()

            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.4.0','111','2','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.4.0','111','2','Failure')"
            Create_DB_Version()
        End Try
        '--- HF ID: 111 , SUB ID: 3
        Try
            con.Open()
            Dim cmd As New SqlCommand("
          
              Alter Table Inventory_Service_Details
           Add Stock_Type nvarchar(50)
                ", con)
            cmd.ExecuteNonQuery()

            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.4.0','111','3','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.4.0','111','3','Failure')"
            Create_DB_Version()
        End Try
        '--- HF ID: 111 , SUB ID: 4
        Try
            con.Open()
            Dim cmd As New SqlCommand("
          
            
   Alter Table Inventory_Service_Details
           Add Labor_Gram numeric(18,2)
                ", con)
            cmd.ExecuteNonQuery()

            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.4.0','111','4','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.4.0','111','4','Failure')"
            Create_DB_Version()
        End Try
        '--- HF ID: 111 , SUB ID: 5
        Try
            con.Open()
            Dim cmd As New SqlCommand("
          
      Alter Table Inventory_Service_Details
           Add Labor_Fixed numeric(18,2)
                ", con)
            cmd.ExecuteNonQuery()

            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.4.0','111','5','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.4.0','111','5','Failure')"
            Create_DB_Version()
        End Try
        '--- HF ID: 111 , SUB ID: 6
        Try
            con.Open()
            Dim cmd As New SqlCommand("
          
     
    Alter Table Inventory_Service_Details
           Add Loss numeric(18,2)

                ", con)
            cmd.ExecuteNonQuery()

            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.4.0','111','6','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.4.0','111','6','Failure')"
            Create_DB_Version()
        End Try
        '--- HF ID: 111 , SUB ID: 7
        Try
            con.Open()
            ' Gold_Flag is char(50), a fixed-length type, so shorter values are stored padded with
            ' trailing spaces to 50 characters and may need trimming before they are compared.
            Dim cmd As New SqlCommand("
          
    Alter Table Inventory_Service_Details
           Add Gold_Flag char(50)
           
                ", con)
            cmd.ExecuteNonQuery()

            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.4.0','111','7','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.4.0','111','7','Failure')"
            Create_DB_Version()
        End Try
        '--- HF ID: 111 , SUB ID: 8
        Try
            con.Open()
            Dim cmd As New SqlCommand("
          
    
   Alter Table Inventory_Service_Details
           Add Imported_Barcode nvarchar(50)

                ", con)
            cmd.ExecuteNonQuery()

            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.4.0','111','8','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.4.0','111','8','Failure')"
            Create_DB_Version()
        End Try
        '--- HF ID: 111 , SUB ID: 9
        Try
            con.Open()
            ' Sub ID 9 switches to Z_Invoice; a failure here, for example a missing table, does
            ' not undo steps 1 to 8 and does not stop step 10.
            Dim cmd As New SqlCommand("
        Alter Table Z_Invoice
        Add Balance Numeric(18,2)
                ", con)
            cmd.ExecuteNonQuery()

            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.4.0','111','9','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.4.0','111','9','Failure')"
            Create_DB_Version()
        End Try
        '--- HF ID: 111 , SUB ID: 10
        Try
            con.Open()
            ' Unlike the earlier steps, this changes the type of an existing column rather than
            ' adding one, so it needs Email_Logging.Body to exist and raises an error if it does
            ' not.
            Dim cmd As New SqlCommand("
        Alter Table Email_Logging
        Alter Column Body nvarchar(max)
                ", con)
            cmd.ExecuteNonQuery()

            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.4.0','111','10','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            ' This is the last step; after this Catch the method ends with con closed on both the
            ' success and the failure path.
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.4.0','111','10','Failure')"
            Create_DB_Version()
        End Try

    End Sub
End Class
