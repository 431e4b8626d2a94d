' Brings the database schema forward through two numbered upgrades, each a fixed run of
' single-statement steps against the shared connection con. Execute_HF_45 adds columns to the
' quotation and consignment tables. Execute_HF_46 adds a column to Z_Invoice and a flag to
' VELTENIX_Config, then fills that flag. Every step is its own Try: open con, run one Alter or
' Update, close con, then write an HF_LOG row with status Ok or Failure through sql_Statement and
' Create_DB_Version. A failing step, such as adding a column that already exists, is logged and
' the next step still runs.
Imports System.Data.SqlClient
Partial Public Class Frm_LOGO
    Inherits System.Windows.Forms.Form

    Public Sub Execute_HF_45()

        ' The Ok row is reached only when Open, ExecuteNonQuery and Close all return without
        ' throwing. An exception in any of them jumps straight to the Catch, so a failed step
        ' never reaches the Ok row.
        Try
            ' Every step opens the connection and closes it again on both paths.
            ' SqlConnection.Open throws on a connection that is already open, so a step that left
            ' it open would make every later step fail as well.
            con.Open()
            Dim cmd_HF_45_01 As New SqlCommand("
                Alter Table Quotation_Details   
                Add Model Nvarchar(50)
                ", con)
            ' The row count that ExecuteNonQuery returns is not read. Success is decided only by
            ' whether an exception is raised.
            cmd_HF_45_01.ExecuteNonQuery()
            con.Close()

            ' Now is turned into ISO 8601 text with the invariant culture and quoted, so the
            ' server parses Entry_Date from that text. Create_DB_Version takes no argument, and
            ' the log row is built in sql_Statement just before each call, one row per step.
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.0.1','45','1','Ok')"
            Call Create_DB_Version()

        Catch ex As Exception
            ' Closing here puts the connection back in the closed state the next step's Open
            ' expects, whether the Alter or the Open itself threw.
            con.Close()
            ' Now is read again here, so a Failure row carries the time of the failure. Only the
            ' Status text differs from the Ok row built for the same sub-step.
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.0.1','45','1','Failure')"
            Call Create_DB_Version()
        End Try

        ' Step 2 can run even after step 1 failed, because step 1's Catch has already closed con
        ' and left it ready for this Open.
        Try
            con.Open()
            ' Numeric(18,2) keeps two decimals and up to 16 digits before the point, so 12.345 is
            ' stored as 12.35.
            Dim cmd_HF_45_02 As New SqlCommand("
                Alter Table Quotation_Details   
                Add Default_Discount Numeric(18,2)
                ", con)
            cmd_HF_45_02.ExecuteNonQuery()
            con.Close()

            ' The sub-step number appears twice per block, in the Ok string and in the Failure
            ' string. When a block is copied to add a step, both must be changed, or two steps
            ' will log under one HF_SUB_ID.
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.0.1','45','2','Ok')"
            Call Create_DB_Version()

        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.0.1','45','2','Failure')"
            Call Create_DB_Version()
        End Try


        Try
            con.Open()
            ' Steps 3 to 5 add three header columns to Quotation_Main, each Nvarchar(50), which
            ' holds up to 50 Unicode characters.
            Dim cmd_HF_45_03 As New SqlCommand("
                Alter Table Quotation_Main  
                Add Shopify_Order_Name Nvarchar(50)
                ", con)
            cmd_HF_45_03.ExecuteNonQuery()
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.0.1','45','3','Ok')"
            Call Create_DB_Version()

        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.0.1','45','3','Failure')"
            Call Create_DB_Version()
        End Try
        ' Step 4 does not depend on step 3. If Shopify_Order_Name already existed and step 3
        ' logged Failure, Source is still added here.
        Try

            con.Open()
            Dim cmd_HF_45_04 As New SqlCommand("
                Alter Table Quotation_Main  
                Add Source Nvarchar(50)
                ", con)
            cmd_HF_45_04.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.0.1','45','4','Ok')"
            Call Create_DB_Version()


        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.0.1','45','4','Failure')"
            Call Create_DB_Version()
        End Try

        Try
            con.Open()
            Dim cmd_HF_45_05 As New SqlCommand("
                Alter Table Quotation_Main  
                Add Payment_Method Nvarchar(50)
                ", con)
            cmd_HF_45_05.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.0.1','45','5','Ok')"
            Call Create_DB_Version()


        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.0.1','45','5','Failure')"
            Call Create_DB_Version()
        End Try


        ' Steps 6 and 7 give Consignment_Details the same Model and Default_Discount columns, with
        ' the same types, that steps 1 and 2 gave Quotation_Details.
        Try
            con.Open()
            Dim cmd_HF_45_06 As New SqlCommand("
                Alter Table Consignment_Details   
                Add Model Nvarchar(50)
                ", con)
            cmd_HF_45_06.ExecuteNonQuery()
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.0.1','45','6','Ok')"
            Call Create_DB_Version()

        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.0.1','45','6','Failure')"
            Call Create_DB_Version()
        End Try

        Try
            con.Open()
            Dim cmd_HF_45_07 As New SqlCommand("
                Alter Table Consignment_Details   
                Add Default_Discount Numeric(18,2)
                ", con)
            cmd_HF_45_07.ExecuteNonQuery()
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.0.1','45','7','Ok')"
            Call Create_DB_Version()

        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.0.1','45','7','Failure')"
            Call Create_DB_Version()
        End Try


        Try
            con.Open()
            ' Steps 8 to 10 repeat on Consignment_Main the three Nvarchar(50) columns that steps 3
            ' to 5 added to Quotation_Main. Step 11 then adds Shopify_Order_Id, which only
            ' Consignment_Main receives in this method.
            Dim cmd_HF_45_08 As New SqlCommand("
                Alter Table Consignment_Main  
                Add Shopify_Order_Name Nvarchar(50)
                ", con)
            cmd_HF_45_08.ExecuteNonQuery()
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.0.1','45','8','Ok')"
            Call Create_DB_Version()

        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.0.1','45','8','Failure')"
            Call Create_DB_Version()
        End Try


        Try

            con.Open()
            Dim cmd_HF_45_09 As New SqlCommand("
                Alter Table Consignment_Main  
                Add Source Nvarchar(50)
                ", con)
            cmd_HF_45_09.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.0.1','45','9','Ok')"
            Call Create_DB_Version()


        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.0.1','45','9','Failure')"
            Call Create_DB_Version()
        End Try


        Try
            con.Open()
            Dim cmd_HF_45_10 As New SqlCommand("
                Alter Table Consignment_Main  
                Add Payment_Method Nvarchar(50)
                ", con)
            cmd_HF_45_10.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.0.1','45','10','Ok')"
            Call Create_DB_Version()


        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.0.1','45','10','Failure')"
            Call Create_DB_Version()
        End Try


        Try
            con.Open()
            ' Shopify_Order_Id is Nvarchar(50) like Shopify_Order_Name, so it is stored as text
            ' rather than as a number.
            Dim cmd_HF_45_11 As New SqlCommand("
                Alter Table Consignment_Main  
                Add Shopify_Order_Id Nvarchar(50)
                ", con)
            cmd_HF_45_11.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.0.1','45','11','Ok')"
            Call Create_DB_Version()


        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.0.1','45','11','Failure')"
            Call Create_DB_Version()
        End Try


        Try
            con.Open()
            ' Platinum_Ounce goes on the detail table, unlike the totals that steps 14 and 15 put
            ' on Consignment_Main. It uses the same two-decimal Numeric(18,2).
            Dim cmd_HF_45_12 As New SqlCommand("
                Alter Table Consignment_Details   
                Add Platinum_Ounce Numeric(18,2)
                ", con)
            cmd_HF_45_12.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.0.1','45','12','Ok')"
            Call Create_DB_Version()


        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.0.1','45','12','Failure')"
            Call Create_DB_Version()
        End Try


        Try
            con.Open()
            ' char(10) is fixed width, so a value such as '1' is stored padded with nine trailing
            ' spaces. Equality comparisons in SQL Server ignore trailing spaces, so a test against
            ' '1' still matches.
            Dim cmd_HF_45_13 As New SqlCommand("
                Alter Table Consignment_Main   
                Add Split_Flag char(10)
                ", con)
            cmd_HF_45_13.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.0.1','45','13','Ok')"
            Call Create_DB_Version()


        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.0.1','45','13','Failure')"
            Call Create_DB_Version()
        End Try

        Try
            con.Open()
            ' Total_Money, like Total_Gold_995 after it, is Numeric(18,2), so its largest value is
            ' 9999999999999999.99. Storing 10000000000000000 would raise an arithmetic overflow
            ' error.
            Dim cmd_HF_45_14 As New SqlCommand("
                Alter Table Consignment_Main   
                    Add Total_Money Numeric(18,2)
                ", con)
            cmd_HF_45_14.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.0.1','45','14','Ok')"
            Call Create_DB_Version()


        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.0.1','45','14','Failure')"
            Call Create_DB_Version()
        End Try


        ' This is the last step of the method. A step added below it would log as sub-step 16 in
        ' both its Ok and Failure strings.
        Try
            con.Open()
            Dim cmd_HF_45_15 As New SqlCommand("
                Alter Table Consignment_Main  
                Add Total_Gold_995 Numeric(18,2)
                ", con)
            cmd_HF_45_15.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.0.1','45','15','Ok')"
            Call Create_DB_Version()


        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.0.1','45','15','Failure')"
            Call Create_DB_Version()
        End Try


    End Sub

    Public Sub Execute_HF_46()

        Try
            con.Open()
            ' Declaring the column Null lets it be added to a table that already holds rows, and
            ' those rows get NULL in it.
            Dim cmd_HF_46_00 As New SqlCommand("
                Alter Table Z_Invoice   
                Add Total_Gold numeric(18,2) Null     
                ", con)
            cmd_HF_46_00.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.1.0','46','1','Ok')"
            Call Create_DB_Version()

        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.1.0','46','1','Failure')"
            Call Create_DB_Version()
        End Try
        Try
            con.Open()
            ' Warehouse_Funds_View is added as nullable char(10) and is filled by the next step
            ' rather than by a default in the Alter.
            Dim cmd_HF_46_01 As New SqlCommand("
                Alter Table VELTENIX_Config   
                Add Warehouse_Funds_View char(10) Null
                ", con)
            cmd_HF_46_01.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.1.0','46','2','Ok')"
            Call Create_DB_Version()

        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.1.0','46','2','Failure')"
            Call Create_DB_Version()
        End Try

        ' This must run after the Alter above, because the rows that existed then have NULL in the
        ' new column and this sets them to '0'. The where clause leaves rows that already hold a
        ' value untouched, so a rerun keeps any value set since. If the column was never added,
        ' this Update fails and is logged as Failure under sub-step 3.
        Try
            con.Open()
            ' An Update that matches no rows, including one run on an empty VELTENIX_Config,
            ' finishes without error and logs Ok. Each matched row ends up holding '0' padded to
            ' the char(10) width.
            Dim cmd_HF_46_02 As New SqlCommand("
                Update VELTENIX_Config   
                set Warehouse_Funds_View  ='0' where  Warehouse_Funds_View is null
                ", con)
            cmd_HF_46_02.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.1.0','46','3','Ok')"
            Call Create_DB_Version()

        Catch ex As Exception
            ' If this Update fails, existing rows keep NULL in Warehouse_Funds_View until a later
            ' run reaches this step and succeeds.
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.1.0','46','3','Failure')"
            Call Create_DB_Version()
        End Try

    End Sub
End Class
