' Upgrades the database schema for hotfixes 119 to 123 by running fixed ALTER TABLE, UPDATE and
' CREATE TABLE statements over the form's shared connection con, and records one HF_LOG row text
' per step. Every step follows the same cycle: open con, run one command, close con, put an HF_LOG
' insert into the shared sql_Statement field with status Ok or Failure, then call
' Create_DB_Version. Steps within a method run in source order. Where a column is added and then
' given a default, its Add step comes before its Update. None of the methods calls another, and
' each leaves con closed when it returns normally.
Imports System
Imports System.Data.SqlClient
Imports System.Drawing
Imports System.Drawing.Printing
Imports System.Drawing.Image
Imports System.Convert
Imports System.Web
Imports System.Web.Mail

Partial Public Class Frm_LOGO
    Inherits System.Windows.Forms.Form


#Region "params_variables"


#End Region
    ''' <summary>
    ''' Runs twelve logged steps under HF_ID 119. Six columns are added to VELTENIX_Config, and each
    ''' Add is followed directly by an Update that fills the new column's NULLs with a default. The
    ''' Add must come before its Update because the Update names the column. If the column was not
    ''' created in this run or an earlier one, the Update fails with an invalid column name error.
    ''' </summary>
    Sub Execute_HF_119()
        ' Each step has its own Try, so a failing step is logged as Failure and the steps after it
        ' still run. For example, when the upgrade runs again, Add fails on a column that already
        ' exists.
        Try


            ' con must be closed when the method starts. If it is already open, this Open throws
            ' InvalidOperationException. The Catch then closes con and logs sub-step 1 as Failure
            ' without running the Add, and the remaining steps run normally on the now closed
            ' connection.
            con.Open()
            Dim cmd_Add_Secondary_Currency_Feature As SqlCommand
            ' Secondary_Currency_Feature is char(10), so the '1' written in the next step is
            ' padded with spaces to ten characters. A .NET string read from it is "1" followed by
            ' nine spaces unless it is trimmed. Sales_Discount_On_Total and Push_Item_To_Website
            ' behave the same way.
            cmd_Add_Secondary_Currency_Feature = New SqlCommand("
          
            Alter Table VELTENIX_Config
            Add Secondary_Currency_Feature  char(10)
                ", con)

            ' The return value is ignored, so success is judged only by the absence of an
            ' exception. A SqlException, such as a duplicate column name, jumps straight to the
            ' Catch, and the Close and Ok log below are skipped.
            cmd_Add_Secondary_Currency_Feature.ExecuteNonQuery()
            ' Both branches close con before logging, so the next step's Open and the
            ' Create_DB_Version call both start with con closed.
            con.Close()
            ' With InvariantCulture the Entry_Date text keeps the same form whatever the machine's
            ' regional settings. HH is the 24-hour clock and the T is copied literally, so a step
            ' run at 3:07:09 PM gets text ending in T15:07:09. Precision stops at seconds, so
            ' steps that finish within the same second get equal Entry_Date values. DB_Version and
            ' HF_ID are fixed text in every log line of this method.
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.6.0','119','1','Ok')"
            ' Create_DB_Version takes no arguments. The only per-step value set here is
            ' sql_Statement on the line before, and every step overwrites that field, so the
            ' assignment must stay directly ahead of the call. If this call throws, control moves
            ' to the Catch, which logs Failure for a sub-step whose ALTER already ran.
            Create_DB_Version()

        Catch ex As Exception
            ' Close runs even when Open was the call that failed. Closing an already closed
            ' SqlConnection does not throw, and the next step's Open needs the connection closed
            ' or it throws InvalidOperationException.
            con.Close()
            ' The Ok and Failure texts of a step differ only in Status. A log row's HF_ID and
            ' HF_SUB_ID therefore identify the step whatever its outcome.
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.6.0','119','1','Failure')"
            ' An exception thrown by Create_DB_Version inside a Catch is not handled in this
            ' method. It ends the method at once and skips every step after it, here and in every
            ' other Catch block of this class.
            Create_DB_Version()
        End Try

        Try

            ' If the column is absent because the Add failed for another reason, such as a lost
            ' connection, this Update fails with an invalid column name error and logs sub-step 11
            ' as Failure.
            con.Open()
            Dim cmd_Update_Secondary_Currency_Feature As SqlCommand
            ' This runs after the Add and fills only NULL rows, so values already set in
            ' VELTENIX_Config are kept and a repeat run changes nothing. If the Add failed because the
            ' column already exists, this step still fills any gaps.
            cmd_Update_Secondary_Currency_Feature = New SqlCommand("
          
           Update VELTENIX_Config
            Set Secondary_Currency_Feature ='1' where Secondary_Currency_Feature is Null
                ", con)

            ' The number of rows updated is ignored. A run that finds no NULL rows, or an empty
            ' VELTENIX_Config, still logs Ok.
            cmd_Update_Secondary_Currency_Feature.ExecuteNonQuery()
            con.Close()
            ' HF_SUB_ID does not follow run order. In this method the steps log 1, 11, 12, then 2
            ' through 10. Sorting by HF_SUB_ID, as text or as a number, does not give the order
            ' the steps ran, so read the log by Entry_Date for that, keeping in mind that
            ' Entry_Date can tie within one second.
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.6.0','119','11','Ok')"
            Create_DB_Version()

        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.6.0','119','11','Failure')"
            Create_DB_Version()
        End Try


        Try


            con.Open()
            ' Each purity column is added in its own step, so if one column already exists, only
            ' its own Add fails.
            Dim cmd_Add_Gold_Purchase_Purity_18K As SqlCommand
            cmd_Add_Gold_Purchase_Purity_18K = New SqlCommand("
          
            Alter Table VELTENIX_Config
            Add Gold_Purchase_Purity_18K nvarchar(50)
                ", con)

            cmd_Add_Gold_Purchase_Purity_18K.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.6.0','119','12','Ok')"
            Create_DB_Version()

        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.6.0','119','12','Failure')"
            Create_DB_Version()
        End Try

        Try

            con.Open()
            Dim cmd_Update_Gold_Purchase_Purity_18K As SqlCommand
            ' Purity defaults are parts per thousand of gold, stored as text because the column is
            ' nvarchar(50). For 18K, 18/24 = 0.750, which gives '750'.
            cmd_Update_Gold_Purchase_Purity_18K = New SqlCommand("
          
            Update VELTENIX_Config
            Set Gold_Purchase_Purity_18K ='750' where Gold_Purchase_Purity_18K is Null
                ", con)

            ' The Add sets no DEFAULT constraint. Rows inserted into VELTENIX_Config after this
            ' hotfix get NULL in the purity columns unless the inserting code supplies a value.
            ' Only rows present when this Update runs receive '750', and the same holds for the
            ' other purity defaults.
            cmd_Update_Gold_Purchase_Purity_18K.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.6.0','119','2','Ok')"
            Create_DB_Version()

        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.6.0','119','2','Failure')"
            Create_DB_Version()
        End Try

        Try


            con.Open()
            Dim cmd_Add_Gold_Purchase_Purity_14K As SqlCommand
            cmd_Add_Gold_Purchase_Purity_14K = New SqlCommand("
          
            Alter Table VELTENIX_Config
            Add Gold_Purchase_Purity_14K nvarchar(50)
                ", con)

            cmd_Add_Gold_Purchase_Purity_14K.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.6.0','119','3','Ok')"
            Create_DB_Version()

        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.6.0','119','3','Failure')"
            Create_DB_Version()
        End Try

        Try

            con.Open()
            Dim cmd_Update_Gold_Purchase_Purity_14K As SqlCommand
            ' This Update runs after the 14K Add, which logs as sub-step 3. From here on each Add
            ' and its Update log as an odd and even pair (3/4, 5/6, 7/8, 9/10). The 18K pair above
            ' logs as 12/2.
            cmd_Update_Gold_Purchase_Purity_14K = New SqlCommand("
          
            Update VELTENIX_Config
            Set Gold_Purchase_Purity_14K ='584' where Gold_Purchase_Purity_14K is Null
                ", con)

            cmd_Update_Gold_Purchase_Purity_14K.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.6.0','119','4','Ok')"
            Create_DB_Version()

        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.6.0','119','4','Failure')"
            Create_DB_Version()
        End Try

        Try


            con.Open()
            Dim cmd_Add_Gold_Purchase_Purity_21K As SqlCommand
            ' If this Add fails and the column does not exist, the 21K Update that follows fails
            ' as well, so sub-steps 5 and 6 both log Failure.
            cmd_Add_Gold_Purchase_Purity_21K = New SqlCommand("
          
            Alter Table VELTENIX_Config
            Add Gold_Purchase_Purity_21K nvarchar(50)
                ", con)

            cmd_Add_Gold_Purchase_Purity_21K.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.6.0','119','5','Ok')"
            Create_DB_Version()

        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.6.0','119','5','Failure')"
            Create_DB_Version()
        End Try


        Try

            con.Open()
            Dim cmd_Update_Gold_Purchase_Purity_21K As SqlCommand
            ' For 21K, 21/24 = 0.875, which gives '875'.
            cmd_Update_Gold_Purchase_Purity_21K = New SqlCommand("
          
            Update VELTENIX_Config
            Set Gold_Purchase_Purity_21K ='875' where Gold_Purchase_Purity_21K is Null
                ", con)

            cmd_Update_Gold_Purchase_Purity_21K.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.6.0','119','6','Ok')"
            Create_DB_Version()

        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.6.0','119','6','Failure')"
            Create_DB_Version()
        End Try


        Try


            con.Open()
            Dim cmd_Add_Gold_Purchase_Purity_22K As SqlCommand
            cmd_Add_Gold_Purchase_Purity_22K = New SqlCommand("
          
            Alter Table VELTENIX_Config
            Add Gold_Purchase_Purity_22K nvarchar(50)
                ", con)

            cmd_Add_Gold_Purchase_Purity_22K.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.6.0','119','7','Ok')"
            Create_DB_Version()

        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.6.0','119','7','Failure')"
            Create_DB_Version()
        End Try


        Try

            con.Open()
            Dim cmd_Update_Gold_Purchase_Purity_22K As SqlCommand
            ' For 22K, 22/24 = 0.9167, rounded to '917'.
            cmd_Update_Gold_Purchase_Purity_22K = New SqlCommand("
          
            Update VELTENIX_Config
            Set Gold_Purchase_Purity_22K ='917' where Gold_Purchase_Purity_22K is Null
                ", con)

            cmd_Update_Gold_Purchase_Purity_22K.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.6.0','119','8','Ok')"
            Create_DB_Version()

        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.6.0','119','8','Failure')"
            Create_DB_Version()
        End Try


        Try


            con.Open()
            Dim cmd_Add_Gold_Purchase_Purity_24K As SqlCommand
            cmd_Add_Gold_Purchase_Purity_24K = New SqlCommand("
          
            Alter Table VELTENIX_Config
            Add Gold_Purchase_Purity_24K nvarchar(50)
                ", con)

            cmd_Add_Gold_Purchase_Purity_24K.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.6.0','119','9','Ok')"
            Create_DB_Version()

        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.6.0','119','9','Failure')"
            Create_DB_Version()
        End Try


        Try

            con.Open()
            Dim cmd_Update_Gold_Purchase_Purity_24K As SqlCommand
            ' The 24K default is the text '999.99'. Like the other purities, it is written only
            ' where the value is NULL.
            cmd_Update_Gold_Purchase_Purity_24K = New SqlCommand("
          
            Update VELTENIX_Config
            Set Gold_Purchase_Purity_24K ='999.99' where Gold_Purchase_Purity_24K is Null
                ", con)

            ' Unlike the four whole-number defaults, '999.99' contains a decimal point.
            ' Integer.Parse throws on it, while Decimal.Parse with the invariant culture accepts
            ' all five purity defaults.
            cmd_Update_Gold_Purchase_Purity_24K.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.6.0','119','10','Ok')"
            Create_DB_Version()

        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.6.0','119','10','Failure')"
            Create_DB_Version()
        End Try
    End Sub
    ''' <summary>
    ''' Hotfix 120 adds the discount-on-total and website push flags to VELTENIX_Config, order remarks to
    ''' Product and Z_MO, and a service type to Z_MO, then creates Setup_SMS_Template. The
    ''' Push_Item_To_Website default runs last and depends only on the Add for that column having
    ''' run earlier in this method.
    ''' </summary>
    Sub Execute_HF_120()

        Try


            con.Open()
            Dim cmd_Alter_VELTENIX_Config_table_Feature As SqlCommand
            cmd_Alter_VELTENIX_Config_table_Feature = New SqlCommand("
          
            Alter Table VELTENIX_Config
            Add Sales_Discount_On_Total  char(10)
                ", con)

            cmd_Alter_VELTENIX_Config_table_Feature.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.6.0','120','1','Ok')"
            Create_DB_Version()

        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.6.0','120','1','Failure')"
            Create_DB_Version()
        End Try

        Try

            con.Open()
            Dim cmd_Update_VELTENIX_Config_table_Feature As SqlCommand
            ' Only NULL rows get '0', so a discount setting that was already chosen stays as it
            ' is.
            cmd_Update_VELTENIX_Config_table_Feature = New SqlCommand("
          
            Update VELTENIX_Config
            Set  Sales_Discount_On_Total ='0' where Sales_Discount_On_Total is Null
                ", con)

            cmd_Update_VELTENIX_Config_table_Feature.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.6.0','120','2','Ok')"
            Create_DB_Version()

        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.6.0','120','2','Failure')"
            Create_DB_Version()
        End Try


        Try


            con.Open()
            Dim cmd_Alter_VELTENIX_Config_table_Feature_Push_Item_To_Website As SqlCommand
            cmd_Alter_VELTENIX_Config_table_Feature_Push_Item_To_Website = New SqlCommand("
          
            Alter Table VELTENIX_Config
            Add Push_Item_To_Website  char(10)
                ", con)

            cmd_Alter_VELTENIX_Config_table_Feature_Push_Item_To_Website.ExecuteNonQuery()
            con.Close()
            ' This Add logs as sub-step 3, but its default step at the end of the method logs as
            ' 4. In HF_LOG, sub-steps 5 through 8 therefore appear before 4.
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.6.0','120','3','Ok')"
            Create_DB_Version()

        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.6.0','120','3','Failure')"
            Create_DB_Version()
        End Try


        Try


            con.Open()
            Dim cmd_Alter_Product_table_Order_Remarks As SqlCommand
            ' nvarchar(Max) lets remarks exceed the 4000-character limit of a sized nvarchar. The
            ' same column is added to Z_MO in the next step.
            cmd_Alter_Product_table_Order_Remarks = New SqlCommand("
          
            Alter Table Product
            Add Order_Remarks  nvarchar(Max)
                ", con)

            ' Order_Remarks gets no default in either table. Existing Product and Z_MO rows hold
            ' NULL until something writes the column.
            cmd_Alter_Product_table_Order_Remarks.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.6.0','120','5','Ok')"
            Create_DB_Version()

        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.6.0','120','5','Failure')"
            Create_DB_Version()
        End Try

        Try


            con.Open()
            Dim cmd_Alter_Z_MO_table_Order_Remarks As SqlCommand
            cmd_Alter_Z_MO_table_Order_Remarks = New SqlCommand("
          
            Alter Table Z_MO
            Add Order_Remarks  nvarchar(Max)
                ", con)

            ' A failure here does not undo the Product column added in the step before, so the two
            ' tables can differ in whether Order_Remarks exists. Sub-steps 5 and 6 in HF_LOG show
            ' which Add failed.
            cmd_Alter_Z_MO_table_Order_Remarks.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.6.0','120','6','Ok')"
            Create_DB_Version()

        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.6.0','120','6','Failure')"
            Create_DB_Version()
        End Try

        Try


            con.Open()
            Dim cmd_Alter_Z_MO_table_Service_Type As SqlCommand
            ' Service_Type gets no default, so existing Z_MO rows keep NULL here.
            cmd_Alter_Z_MO_table_Service_Type = New SqlCommand("
          
            Alter Table Z_MO
            Add Service_Type  nvarchar(50)
                ", con)

            cmd_Alter_Z_MO_table_Service_Type.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.6.0','120','7','Ok')"
            Create_DB_Version()

        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.6.0','120','7','Failure')"
            Create_DB_Version()
        End Try


        Try


            con.Open()
            Dim cmd_Create_Setup_SMS_Template_table As SqlCommand
            ' CREATE TABLE fails if Setup_SMS_Template already exists. A repeat run therefore logs
            ' Failure here and leaves the existing table and its rows unchanged.
            cmd_Create_Setup_SMS_Template_table = New SqlCommand("
          
          CREATE TABLE [dbo].[Setup_SMS_Template](
	[ID] [numeric](18, 0) NULL,
	[SMS_TYPE] [nvarchar](50) NULL,
	[SMS_BODY] [nvarchar](500) NULL
) ON [PRIMARY]
                ", con)

            ' The table is created in the dbo schema by name, while the ALTER statements in this
            ' class use unqualified table names that SQL Server resolves through the login's
            ' default schema. ID is a nullable numeric(18,0) with no key or identity, so the table
            ' itself neither generates IDs nor rejects duplicate IDs. SMS_BODY holds at most 500
            ' characters.
            cmd_Create_Setup_SMS_Template_table.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.6.0','120','8','Ok')"
            Create_DB_Version()

        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.6.0','120','8','Failure')"
            Create_DB_Version()
        End Try

        Try

            con.Open()
            Dim cmd_Update_VELTENIX_Config_table_Feature_Push_Item_To_Website As SqlCommand
            cmd_Update_VELTENIX_Config_table_Feature_Push_Item_To_Website = New SqlCommand("
          
            Update VELTENIX_Config
            Set  Push_Item_To_Website ='0' where Push_Item_To_Website is Null
                ", con)

            ' This step needs only the Push_Item_To_Website column from sub-step 3. If it logs Ok
            ' while sub-step 3 logged Failure, the column already existed and only its NULL rows
            ' were filled.
            cmd_Update_VELTENIX_Config_table_Feature_Push_Item_To_Website.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.6.0','120','4','Ok')"
            Create_DB_Version()

        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.6.0','120','4','Failure')"
            Create_DB_Version()
        End Try
    End Sub
    ''' <summary>
    ''' Hotfix 121 is a single step that adds Appraisal_Remarks, up to 500 characters, to
    ''' Z_Item_Details_Sheet.
    ''' </summary>
    Sub Execute_HF_121()
        Try
            ' The single step needs Z_Item_Details_Sheet to exist. If the table is missing or
            ' Appraisal_Remarks is already there, 121/1 logs Failure and the method ends with
            ' nothing changed.
            con.Open()
            Dim cmd_Alter_Z_Item_Details_Sheet_table As SqlCommand
            cmd_Alter_Z_Item_Details_Sheet_table = New SqlCommand("
          
            Alter Table  Z_Item_Details_Sheet
            Add Appraisal_Remarks  nvarchar(500)
                ", con)
            cmd_Alter_Z_Item_Details_Sheet_table.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.6.0','121','1','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.6.0','121','1','Failure')"
            Create_DB_Version()
        End Try
    End Sub
    ''' <summary>
    ''' Hotfix 122 adds two numeric(18,2) columns to Z_Sales_Report. Values are kept to two
    ''' decimals, so 12.345 is stored as 12.35.
    ''' </summary>
    Sub Execute_HF_122()


        Try


            ' The Add steps in this method and the next have no matching Update, so existing rows
            ' keep NULL in the new columns.
            con.Open()
            Dim cmd_Add_Sales_Money_Price As SqlCommand
            cmd_Add_Sales_Money_Price = New SqlCommand("
          
            Alter Table  Z_Sales_Report
            Add Money_Price  numeric(18,2)
                ", con)

            ' numeric(18,2) keeps sixteen digits before the decimal point. Writing
            ' 10,000,000,000,000,000 or more raises an arithmetic overflow error rather than being
            ' rounded.
            cmd_Add_Sales_Money_Price.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.6.0','122','1','Ok')"
            Create_DB_Version()

        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.6.0','122','1','Failure')"
            Create_DB_Version()
        End Try

        Try


            con.Open()
            Dim cmd_Add_Sales_Gold_Ounce As SqlCommand
            ' This step is kept separate from the Money_Price step, so either column can exist
            ' without the other. Sub-steps 1 and 2 in HF_LOG show which of the two Adds failed.
            cmd_Add_Sales_Gold_Ounce = New SqlCommand("
          
            Alter Table  Z_Sales_Report
            Add Gold_Ounce  numeric(18,2)
                ", con)

            cmd_Add_Sales_Gold_Ounce.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.6.0','122','2','Ok')"
            Create_DB_Version()

        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.6.0','122','2','Failure')"
            Create_DB_Version()
        End Try

    End Sub

    ''' <summary>
    ''' Hotfix 123 adds Gold18K to Z_Sales_Report, then adds four order columns to Z_MO in one
    ''' batch.
    ''' </summary>
    Sub Execute_HF_123()


        Try


            con.Open()
            ' Gold18K is numeric(18,2) like the hotfix 122 columns and gets no default, so
            ' existing report rows stay NULL.
            Dim cmd_Add_Sales_Report_Gold18K As SqlCommand
            cmd_Add_Sales_Report_Gold18K = New SqlCommand("
          
            Alter Table  Z_Sales_Report
            Add Gold18K  numeric(18,2)
                ", con)

            ' Gold18K does not depend on the hotfix 122 columns in the same table. This step can
            ' succeed even if Money_Price or Gold_Ounce failed to be added.
            cmd_Add_Sales_Report_Gold18K.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.6.0','123','1','Ok')"
            Create_DB_Version()

        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.6.0','123','1','Failure')"
            Create_DB_Version()
        End Try

        Try


            con.Open()
            Dim cmd_Add_Sales_MO_Column_For_Fixing_Delivery As SqlCommand
            ' All four columns go to SQL Server as one batch and are logged as a single step, so a
            ' Failure row does not show which of the four columns exist afterwards.
            cmd_Add_Sales_MO_Column_For_Fixing_Delivery = New SqlCommand("
          
            Alter Table  Z_MO
            Add Deposit  numeric(18,2)
             Alter Table  Z_MO
            Add Remaining  numeric(18,2)
             Alter Table  Z_MO
            Add Instagram nvarchar(50)
              Alter Table  Z_MO
            Add Reference nvarchar(50)

                ", con)

            ' The batch has no semicolons or GO. SQL Server accepts consecutive ALTER TABLE
            ' statements separated only by line breaks within one batch. On a repeat run Deposit,
            ' the first column, already exists, so the batch raises an error and 123/2 logs
            ' Failure.
            cmd_Add_Sales_MO_Column_For_Fixing_Delivery.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.6.0','123','2','Ok')"
            Create_DB_Version()

        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.6.0','123','2','Failure')"
            Create_DB_Version()
        End Try

    End Sub

End Class
