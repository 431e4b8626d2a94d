' Applies two database hotfixes as a series of independent schema and data steps against SQL
' Server, and records each step as an HF_LOG row. Each step opens the shared connection con, runs
' one SqlCommand and closes con. It then sets the shared sql_Statement field to an HF_LOG insert
' tagged with the hotfix number, a sub-step number and Ok or Failure, and calls Create_DB_Version.
' Because each step sits in its own Try, a failing step is logged and the next one still runs, so
' a partly applied hotfix shows up as a mix of Ok and Failure rows. Execute_HF_107 widens twelve
' text columns, and Execute_HF_108 adds a setting column and then gives it a value.
Imports System.Data.SqlClient

Partial Public Class Frm_LOGO
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Widens Line1 through Line6 of Z_Barcode and then of Production_Order to nvarchar(max), in
    ''' twelve steps logged as HF_SUB_ID 1 to 12 under HF_ID 107 with DB_Version 5.10.4.0.
    ''' </summary>
    Public Sub Execute_HF_107()
        'Change Z_Barcode.Line 1-6 to Max
        Try
            ' con must be closed on entry, because every step opens it here and closes it on both
            ' the success path and the failure path.
            con.Open()

            ' The command is a multi-line string literal, and SQL Server ignores the whitespace
            ' and line breaks around the statement.
            Dim CH1 As SqlCommand = New SqlCommand("
          
           Alter Table Z_Barcode
           Alter Column Line1 nvarchar(max)

                ", con)

            ' ExecuteNonQuery runs the ALTER, and any error it raises, such as a missing table or
            ' column, jumps to the Catch so the step is logged as Failure instead of stopping the
            ' remaining steps.
            CH1.ExecuteNonQuery()
            ' Closing here, before the log call, returns con to the closed state that the next
            ' step's Open expects.
            con.Close()
            ' Now is turned into ISO 8601 text using the invariant culture, so the Entry_Date
            ' format does not depend on the machine's regional settings.
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.4.0','107','1','Ok')" : Create_DB_Version()

        Catch
            ' Closes con whether the failure came from Open or from ExecuteNonQuery, then logs the
            ' same sub-step as Failure; the exception itself is discarded, so HF_LOG records only
            ' that the step failed, not why.
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.4.0','107','1','Failure')" : Create_DB_Version()
        End Try

        ' Each column gets its own Try, so the sub-step number in HF_LOG identifies exactly which
        ' column change succeeded or failed.
        Try
            con.Open()

            Dim CH2 As SqlCommand = New SqlCommand("
          
           Alter Table Z_Barcode
           Alter Column Line2 nvarchar(max)

                ", con)

            CH2.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.4.0','107','2','Ok')" : Create_DB_Version()

        Catch
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.4.0','107','2','Failure')" : Create_DB_Version()
        End Try

        Try
            con.Open()

            Dim CH3 As SqlCommand = New SqlCommand("
          
           Alter Table Z_Barcode
           Alter Column Line3 nvarchar(max)

                ", con)

            CH3.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.4.0','107','3','Ok')" : Create_DB_Version()

        Catch
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.4.0','107','3','Failure')" : Create_DB_Version()
        End Try

        Try
            con.Open()

            Dim CH4 As SqlCommand = New SqlCommand("
          
           Alter Table Z_Barcode
           Alter Column Line4 nvarchar(max)

                ", con)

            CH4.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.4.0','107','4','Ok')" : Create_DB_Version()

        Catch
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.4.0','107','4','Failure')" : Create_DB_Version()
        End Try

        Try
            con.Open()

            Dim CH5 As SqlCommand = New SqlCommand("
          
           Alter Table Z_Barcode
           Alter Column Line5 nvarchar(max)

                ", con)

            CH5.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.4.0','107','5','Ok')" : Create_DB_Version()

        Catch
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.4.0','107','5','Failure')" : Create_DB_Version()
        End Try

        Try
            con.Open()

            Dim CH6 As SqlCommand = New SqlCommand("
          
           Alter Table Z_Barcode
           Alter Column Line6 nvarchar(max)

                ", con)

            CH6.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.4.0','107','6','Ok')" : Create_DB_Version()

        Catch
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.4.0','107','6','Failure')" : Create_DB_Version()
        End Try
        'change Proudction_ORder.Line1-6 to Max
        Try
            ' The Production_Order steps continue the sub-step count at 7 instead of restarting at
            ' 1, so HF_SUB_ID stays unique within hotfix 107: Line1 maps to 7, and LineN maps to N
            ' + 6.
            con.Open()

            ' The names CH1 to CH6 can be reused here because each Try block has its own scope for
            ' local variables.
            Dim CH1 As SqlCommand = New SqlCommand("
          
           Alter Table Production_Order
           Alter Column Line1 nvarchar(max)

                ", con)

            CH1.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.4.0','107','7','Ok')" : Create_DB_Version()

        Catch
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.4.0','107','7','Failure')" : Create_DB_Version()
        End Try

        Try
            con.Open()

            Dim CH2 As SqlCommand = New SqlCommand("
          
           Alter Table Production_Order
           Alter Column Line2 nvarchar(max)

                ", con)

            CH2.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.4.0','107','8','Ok')" : Create_DB_Version()

        Catch
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.4.0','107','8','Failure')" : Create_DB_Version()
        End Try

        Try
            con.Open()

            Dim CH3 As SqlCommand = New SqlCommand("
          
           Alter Table Production_Order
           Alter Column Line3 nvarchar(max)

                ", con)

            CH3.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.4.0','107','9','Ok')" : Create_DB_Version()

        Catch
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.4.0','107','9','Failure')" : Create_DB_Version()
        End Try

        Try
            con.Open()

            Dim CH4 As SqlCommand = New SqlCommand("
          
           Alter Table Production_Order
           Alter Column Line4 nvarchar(max)

                ", con)

            CH4.ExecuteNonQuery()
            con.Close()
            ' Worked example: Production_Order.Line4 is the fourth column of the second table, so
            ' its sub-step is 4 + 6 = 10, which is the value logged here.
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.4.0','107','10','Ok')" : Create_DB_Version()

        Catch
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.4.0','107','10','Failure')" : Create_DB_Version()
        End Try

        Try
            con.Open()

            Dim CH5 As SqlCommand = New SqlCommand("
          
           Alter Table Production_Order
           Alter Column Line5 nvarchar(max)

                ", con)

            CH5.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.4.0','107','11','Ok')" : Create_DB_Version()

        Catch
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.4.0','107','11','Failure')" : Create_DB_Version()
        End Try

        Try
            con.Open()

            Dim CH6 As SqlCommand = New SqlCommand("
          
           Alter Table Production_Order
           Alter Column Line6 nvarchar(max)

                ", con)

            CH6.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.4.0','107','12','Ok')" : Create_DB_Version()

        Catch
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.4.0','107','12','Failure')" : Create_DB_Version()
        End Try
    End Sub
    ''' <summary>
    ''' Adds Diamond_PO_Stone_Details_Cost_Control to VELTENIX_Config and fills its nulls with '0',
    ''' logged as HF_ID 108 sub-steps 1 and 2 with DB_Version 5.10.3.0.
    ''' </summary>
    Public Sub Execute_HF_108()
        Try
            con.Open()

            ' Running this again on a database that already has the column makes the ADD fail,
            ' which is logged as Failure for sub-step 1 while sub-step 2 still runs.
            Dim CH1 As SqlCommand = New SqlCommand("
          
           Alter Table VELTENIX_Config
           Add Diamond_PO_Stone_Details_Cost_Control char(10)

                ", con)

            CH1.ExecuteNonQuery()
            con.Close()
            ' Step 1's Ok is logged before step 2 starts, so a later failure in the update leaves
            ' the add recorded as done.
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.3.0','108','1','Ok')" : Create_DB_Version()

        Catch
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.3.0','108','1','Failure')" : Create_DB_Version()
        End Try
        ' The update must come after the column is added and runs as a separate command; if the
        ' column does not exist, this step fails and is logged as Failure as well.
        Try
            con.Open()

            ' Only null values are replaced, so existing settings survive a rerun; because the
            ' column is char(10), the stored '0' is padded with trailing spaces to ten characters.
            Dim CH2 As SqlCommand = New SqlCommand("
          
          Update VELTENIX_Config
           Set Diamond_PO_Stone_Details_Cost_Control ='0' where Diamond_PO_Stone_Details_Cost_Control is null

                ", con)

            ' Right after the column is first added, every existing row holds null in it, so this
            ' run sets all of them to '0'.
            CH2.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.3.0','108','2','Ok')" : Create_DB_Version()

        Catch
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.3.0','108','2','Failure')" : Create_DB_Version()
        End Try
    End Sub

End Class
