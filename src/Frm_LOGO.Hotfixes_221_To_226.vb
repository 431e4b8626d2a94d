Imports System
Imports System.Data.SqlClient
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.ComponentModel


Partial Public Class Frm_LOGO
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Adds Default_Language_Hover to Users in sub-step 1, then gives every NULL value an empty
    ''' string in sub-step 2. Code reading the column then finds '' rather than NULL for users that
    ''' existed before the hotfix.
    ''' </summary>
    Sub Execute_HF_221()


        Try
            ' Each step has its own Try, so a failed step is logged as FAILURE and the steps after
            ' it still run.
            con.Open()
            ' The SQL is a multi-line string literal, so its line breaks and leading spaces are
            ' sent to SQL Server with the statement, which reads them as plain whitespace.
            Dim cmd As SqlCommand = New SqlCommand(" 
             Alter Table Users add Default_Language_Hover nvarchar(50)
                ", con)
            ' The value ExecuteNonQuery returns is dropped; for a DDL statement such as this Alter
            ' it is -1, so only an exception shows that the step failed.
            cmd.ExecuteNonQuery()
            con.Close()
            ' sql_Statement is set before Create_DB_Version is called. HF_SUB_ID numbers the steps
            ' of one HF in the order they run.
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.6.2','221','1','Ok')"
            ' Logging comes after ExecuteNonQuery has returned, so an Ok row means the Alter ran.
            ' If Create_DB_Version throws here, control moves to the Catch and a FAILURE row is
            ' attempted for the same sub-step as well.
            Create_DB_Version()
            '////////////////////////////////////////Error////////////////////////////////////////////////
        Catch ex As Exception
            ' Close here as well. When ExecuteNonQuery throws, the connection is still open, and
            ' the next step's con.Open would throw on an already open connection.
            con.Close()
            ' The FAILURE row carries the same HF_ID and HF_SUB_ID as the Ok row would, so only
            ' Status tells the outcome, and nothing from ex is kept in the log.
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.6.2','221','1','FAILURE')"
            ' This call has no Try around it, so an exception while logging the failure leaves
            ' Execute_HF_221 at once and sub-step 2 does not run.
            Create_DB_Version()
        End Try
        ' The fill runs as its own command after the Alter. SQL Server compiles a whole batch
        ' before running it, so an Update naming the new column in the same batch as the Alter
        ' would fail.
        Try
            con.Open()
            ' Only rows still null are filled, so a rerun keeps any values set since the column
            ' was added.
            Dim cmd As SqlCommand = New SqlCommand(" 
             Update Users Set Default_Language_Hover='' where Default_Language_Hover is Null
                ", con)
            ' If sub-step 1 failed because Default_Language_Hover was already there, this Update
            ' still runs and fills whatever NULLs remain.
            cmd.ExecuteNonQuery()
            con.Close()
            ' The Entry_Date text carries no time zone, so it records the local time of the PC
            ' running the upgrade.
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.6.2','221','2','Ok')"
            Create_DB_Version()
            '////////////////////////////////////////Error////////////////////////////////////////////////
        Catch ex As Exception
            con.Close()
            ' If sub-step 2 fails, rows that had no value keep NULL in Default_Language_Hover, so
            ' code reading the column must still cope with NULL.
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.6.2','221','2','FAILURE')"
            Create_DB_Version()
        End Try
    End Sub

    ''' <summary>
    ''' HF 222 has three sub-steps. Sub-step 2 needs the column from sub-step 1. If that column is
    ''' missing, the Update fails and is logged FAILURE.
    ''' </summary>
    Sub Execute_HF_222()

        Try
            con.Open()
            Dim cmd As SqlCommand = New SqlCommand(" 
             Alter Table VELTENIX_Config add Dashboard_Default_Warehouse_Auto char(10)
                ", con)
            cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.6.2','222','1','Ok')"
            Create_DB_Version()
            '////////////////////////////////////////Error////////////////////////////////////////////////
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.6.2','222','1','FAILURE')"
            Create_DB_Version()
        End Try
        Try
            con.Open()
            ' char(10) pads '0' to ten characters. SQL Server ignores trailing spaces when
            ' comparing with =, so a test against '0' still matches.
            Dim cmd As SqlCommand = New SqlCommand(" 
           Update VELTENIX_Config set Dashboard_Default_Warehouse_Auto ='0' where Dashboard_Default_Warehouse_Auto is null
                ", con)
            ' VELTENIX_Config rows that are NULL get '0'. A row that already holds another value,
            ' from an earlier run or from use, keeps it.
            cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.6.2','222','2','Ok')"
            Create_DB_Version()
            '////////////////////////////////////////Error////////////////////////////////////////////////
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.6.2','222','2','FAILURE')"
            Create_DB_Version()
        End Try
        ' Sub-step 3 works on Z_Clients and does not depend on sub-steps 1 and 2, so it runs and
        ' is logged whether or not they failed.
        Try
            con.Open()
            ' No fill step follows, so existing clients keep Reference null.
            Dim cmd As SqlCommand = New SqlCommand(" 
             Alter Table Z_Clients add Reference nvarchar(50)
                ", con)
            cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.6.2','222','3','Ok')"
            Create_DB_Version()
            '////////////////////////////////////////Error////////////////////////////////////////////////
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.6.2','222','3','FAILURE')"
            Create_DB_Version()
        End Try
    End Sub
    ''' <summary>
    ''' Adds Overallcost, OverallSelling, Gold_Ounce and Price_Per_Gram to Z_Barcode as HF 223
    ''' sub-step 1. No fill step follows, so barcode rows that already exist hold NULL in all four
    ''' columns.
    ''' </summary>
    Sub Execute_HF_223()

        Try
            con.Open()
            ' All four columns are added by one statement. If any of them already exists, none is
            ' added and sub-step 1 is logged FAILURE. numeric(18,2) keeps two decimals, so
            ' 1234.567 is stored as 1234.57.
            Dim cmd As SqlCommand = New SqlCommand(" 
             Alter Table Z_Barcode add Overallcost numeric(18,2), OverallSelling Numeric(18,2),Gold_Ounce numeric(18,2),Price_Per_Gram numeric(18,2)
                ", con)
            ' numeric(18,2) leaves 16 digits before the decimal point, so the largest value is
            ' 9999999999999999.99. Anything from 10000000000000000 up is refused with an
            ' arithmetic overflow when written.
            cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.6.2','223','1','Ok')"
            Create_DB_Version()
            '////////////////////////////////////////Error////////////////////////////////////////////////
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.6.2','223','1','FAILURE')"
            Create_DB_Version()
        End Try
    End Sub
    Sub Execute_HF_224()

        Try
            con.Open()
            Dim cmd As SqlCommand = New SqlCommand(" 
             
            Alter Table License
            Add Sync_Website_Qty char(10)

                ", con)
            cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.6.3','224','1','Ok')"
            Create_DB_Version()
            '////////////////////////////////////////Error////////////////////////////////////////////////
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.6.3','224','1','FAILURE')"
            Create_DB_Version()
        End Try
        Try
            con.Open()
            ' Only License rows that are still NULL change. If License has no rows, the Update
            ' affects none and sub-step 2 is still logged Ok.
            Dim cmd As SqlCommand = New SqlCommand(" 
           Update License set Sync_Website_Qty ='0' where Sync_Website_Qty is null
                ", con)
            cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.6.3','224','2','Ok')"
            Create_DB_Version()
            '////////////////////////////////////////Error////////////////////////////////////////////////
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.6.3','224','2','FAILURE')"
            Create_DB_Version()
        End Try
    End Sub

    ''' <summary>
    ''' Adds Gems_Sales_Grid_View to VELTENIX_App_Config and sets its NULLs to '0'. It uses the same
    ''' Alter then Update order as HF 224 and the same per-step logging.
    ''' </summary>
    Sub Execute_HF_225()

        Try
            con.Open()
            Dim cmd As SqlCommand = New SqlCommand(" 
             
            Alter Table VELTENIX_App_Config
            Add Gems_Sales_Grid_View char(10)

                ", con)
            cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.6.3','225','1','Ok')"
            Create_DB_Version()
            '////////////////////////////////////////Error////////////////////////////////////////////////
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.6.3','225','1','FAILURE')"
            Create_DB_Version()
        End Try
        Try
            con.Open()
            ' Because the filter is is null, a second run of HF 225 leaves existing values alone.
            ' The Alter is logged FAILURE since the column exists, while this Update succeeds and
            ' is logged Ok.
            Dim cmd As SqlCommand = New SqlCommand(" 
           Update VELTENIX_App_Config set Gems_Sales_Grid_View ='0' where Gems_Sales_Grid_View is null
                ", con)
            cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.6.3','225','2','Ok')"
            Create_DB_Version()
            '////////////////////////////////////////Error////////////////////////////////////////////////
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.6.3','225','2','FAILURE')"
            Create_DB_Version()
        End Try
    End Sub

    ''' <summary>
    ''' Renames three default menu labels in VELTENIX_App_Config without changing the schema. Each
    ''' rename is an exact-text Update logged as sub-step 1, 2 or 3 of HF 226.
    ''' </summary>
    Sub Execute_HF_226()

        Try
            con.Open()
            ' The where clause matches only the old label text, so a label the shop has already
            ' changed is left as it is. Each rename is its own sub-step, so one failing does not
            ' stop the others.
            Dim cmd As SqlCommand = New SqlCommand(" 
            update VELTENIX_App_Config set Menu_Ready_Made_Gold_Label = 'Gold' 
            where Menu_Ready_Made_Gold_Label='Gold/Silver/Platinum/Other'
                ", con)
            ' When no row holds the old text, zero rows change and the step is still logged Ok, so
            ' an Ok row does not prove that a label was renamed.
            cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.6.3','226','1','Ok')"
            Create_DB_Version()
            '////////////////////////////////////////Error////////////////////////////////////////////////
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.6.3','226','1','FAILURE')"
            Create_DB_Version()
        End Try

        Try
            con.Open()
            ' On a second run no row still holds 'Gold Items Predefined Prices', so the new text
            ' 'Gold By Piece' is left as it is.
            Dim cmd As SqlCommand = New SqlCommand(" 
            update VELTENIX_App_Config set Menu_Ready_Made_Gold_Predefined = 'Gold By Piece' 
            where Menu_Ready_Made_Gold_Predefined='Gold Items Predefined Prices'
                ", con)
            cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.6.3','226','2','Ok')"
            Create_DB_Version()
            '////////////////////////////////////////Error////////////////////////////////////////////////
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.6.3','226','2','FAILURE')"
            Create_DB_Version()
        End Try

        Try
            con.Open()
            ' The diamond label rename runs last and is not tied to the two gold renames. It is
            ' attempted even if both of them failed.
            Dim cmd As SqlCommand = New SqlCommand(" 
            update VELTENIX_App_Config set Menu_Ready_Made_Diamond = 'Diamonds' 
            where Menu_Ready_Made_Diamond='Diamond Items'
                ", con)
            cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.6.3','226','3','Ok')"
            Create_DB_Version()
            '////////////////////////////////////////Error////////////////////////////////////////////////
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.6.3','226','3','FAILURE')"
            Create_DB_Version()
        End Try
    End Sub

End Class
