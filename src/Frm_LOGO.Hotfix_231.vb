Imports System.Data.SqlClient


Partial Public Class Frm_LOGO
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Runs upgrade step 231 as thirty sub-steps, numbered 1 to 30 in HF_SUB_ID. Odd numbers add a
    ''' column and the following even number fills that column on existing rows. A new sub-step
    ''' should take the next free number, 31, so log rows stay distinct. Every sub-step has its own
    ''' Try, so an exception is caught and logged and the method goes on to the next sub-step
    ''' instead of stopping.
    ''' </summary>
    Sub Execute_HF_231()
        '#Fix Client_Statement Table Add Silver related columns
        Try
            ' The shared connection is opened at the start of each sub-step and closed only on the
            ' success path, after ExecuteNonQuery returns.
            con.Open()
            ' The ALTER and the UPDATE that fills the new column are sent as separate commands.
            ' SQL Server compiles a whole batch before running it, so an UPDATE naming a column
            ' that the same batch adds fails with an invalid column name.
            Dim Comm_Q_231_1 As New SqlCommand(" 
            Alter Table Clients
            Add Account_Balance_Silver numeric(18, 2)
                ", con)
            ' ExecuteNonQuery returns an affected-row count, and the code discards it. For an
            ' ALTER TABLE that count is -1, so the only sign of success is that no exception was
            ' thrown.
            Comm_Q_231_1.ExecuteNonQuery()
            ' Closing here puts con back in the closed state that the next sub-step's con.Open
            ' expects. SqlClient pools connections by default, so Close hands the physical
            ' connection back to the pool instead of ending it.
            con.Close()
            ' The timestamp is built as text. The T in the pattern is not a format specifier and
            ' is copied as it stands. InvariantCulture keeps the colon as the time separator and
            ' uses the Gregorian calendar, so the result is in ISO 8601 form, which SQL Server
            ' reads the same way under any session language. HH is the 24-hour clock, so 3 pm is
            ' written as 15. Now is local time, and no offset or fraction of a second is written.
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.6.3','231','1','Ok')"
            ' Create_DB_Version takes no argument, so the insert above reaches it only through
            ' sql_Statement, and the assignment must come first. Because this call is inside the
            ' Try, an exception thrown by it also sends control to the Catch below.
            Create_DB_Version()
        Catch ex As Exception
            ' The failure row uses the same step and sub-step ids as the success row, so each
            ' sub-step leaves one row marked either Ok or FAILURE. The exception itself is not
            ' recorded.
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.6.3','231','1','FAILURE')"
            ' This call sits in the Catch with no Try around it. An exception thrown here is not
            ' caught by this method, and it leaves Execute_HF_231 before the remaining sub-steps
            ' run.
            Create_DB_Version()
        End Try

        ' On a second run the ALTER above fails because SQL Server will not add a column that
        ' already exists. That sub-step logs FAILURE, but this fill still runs because it has its
        ' own Try.
        Try
            ' If con.Open throws, the UPDATE never runs and the Catch logs FAILURE for sub-step 2.
            ' A FAILURE row therefore does not show whether the statement ever reached the server.
            con.Open()
            ' The literal '0' is a string. SQL Server converts it to the column's numeric(18, 2)
            ' type, so the stored value is 0.00. The IS NULL filter leaves rows that already hold
            ' a value unchanged, so the statement can run again without altering them.
            Dim Comm_Q_231_2 As New SqlCommand(" 
            Update Clients
            Set Account_Balance_Silver='0' WHERE Account_Balance_Silver is NULL
                ", con)
            ' Only rows that exist now are filled. The column was added with no DEFAULT and allows
            ' NULL, so rows inserted later without a value for Account_Balance_Silver still get
            ' NULL.
            Comm_Q_231_2.ExecuteNonQuery()
            con.Close()
            ' All five values are written as quoted literals, including the sub-step number 2, and
            ' the server converts each one to the type of its HF_LOG column.
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.6.3','231','2','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            ' When a fill fails with an invalid column name, the ALTER before it never created the
            ' column. The two rows for sub-steps 1 and 2, read together, show which statement
            ' failed first.
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.6.3','231','2','FAILURE')"
            Create_DB_Version()
        End Try

        Try
            con.Open()
            ' numeric(18, 2) holds up to 16 digits before the decimal point and 2 after it. A
            ' value written later with more decimals is rounded when stored, so 2.345 becomes
            ' 2.35.
            Dim Comm_Q_231_3 As New SqlCommand(" 
            Alter Table Clients
            Add Default_Loss_Percentage numeric(18, 2)
                ", con)
            ' SqlCommand waits 30 seconds by default. An ALTER that waits longer than that on a
            ' lock held by another session throws, and the Catch records FAILURE for sub-step 3.
            Comm_Q_231_3.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.6.3','231','3','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.6.3','231','3','FAILURE')"
            Create_DB_Version()
        End Try

        Try
            con.Open()
            Dim Comm_Q_231_4 As New SqlCommand(" 
            Update Clients
            Set Default_Loss_Percentage='0' WHERE Default_Loss_Percentage is NULL
                ", con)
            ' For an UPDATE, ExecuteNonQuery returns the number of rows changed. On a later run
            ' where no NULLs remain it returns 0, which still counts as success and is logged as
            ' Ok.
            Comm_Q_231_4.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.6.3','231','4','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.6.3','231','4','FAILURE')"
            Create_DB_Version()
        End Try

        Try
            con.Open()
            ' This column has the same numeric(18, 2) type as Labor_Per_Gram in Setup_Products
            ' (sub-step 19), so a value moved between the two columns is neither rounded nor cut
            ' off.
            Dim Comm_Q_231_5 As New SqlCommand(" 
            Alter Table Clients
            Add Default_Labor_Per_Gram numeric(18, 2)
                ", con)
            Comm_Q_231_5.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.6.3','231','5','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.6.3','231','5','FAILURE')"
            Create_DB_Version()
        End Try

        Try
            con.Open()
            ' Sub-steps 2, 4 and 6 are separate statements with no transaction around them, and
            ' each commits on its own. A failure in sub-step 6 therefore leaves in place the 0.00
            ' values already written by sub-steps 2 and 4.
            Dim Comm_Q_231_6 As New SqlCommand(" 
            Update Clients
            Set Default_Labor_Per_Gram='0' WHERE Default_Labor_Per_Gram is NULL
                ", con)
            Comm_Q_231_6.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.6.3','231','6','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.6.3','231','6','FAILURE')"
            Create_DB_Version()
        End Try

        ' Client_Statement receives four columns in sub-steps 7 to 14. Within each pair the ALTER
        ' must come before its UPDATE. The four pairs touch different columns, so they do not
        ' depend on one another.
        Try
            con.Open()
            ' DR_Silver and CR_Silver are added as a pair. Each is added and then set to 0 where
            ' it is NULL, in the same way as the Clients balance.
            Dim Comm_Q_231_7 As New SqlCommand(" 
            Alter Table Client_Statement
            Add DR_Silver numeric(18, 2)
                ", con)
            Comm_Q_231_7.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.6.3','231','7','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.6.3','231','7','FAILURE')"
            Create_DB_Version()
        End Try

        Try
            con.Open()
            Dim Comm_Q_231_8 As New SqlCommand(" 
            Update Client_Statement
            Set DR_Silver='0' WHERE DR_Silver is NULL
                ", con)
            ' DR_Silver and CR_Silver are filled separately. A row where one of them is NULL and
            ' the other already holds a value gets 0.00 only in the NULL column.
            Comm_Q_231_8.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.6.3','231','8','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.6.3','231','8','FAILURE')"
            Create_DB_Version()
        End Try

        Try
            con.Open()
            Dim Comm_Q_231_9 As New SqlCommand(" 
            Alter Table Client_Statement
            Add CR_Silver numeric(18, 2)
                ", con)
            ' If this ALTER fails, sub-step 10 then fails with an invalid column name. Sub-steps 7
            ' and 8, which handle DR_Silver, are not affected.
            Comm_Q_231_9.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.6.3','231','9','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.6.3','231','9','FAILURE')"
            Create_DB_Version()
        End Try

        Try
            con.Open()
            Dim Comm_Q_231_10 As New SqlCommand(" 
            Update Client_Statement
            Set CR_Silver='0' WHERE CR_Silver is NULL
                ", con)
            ' In SQL Server, arithmetic such as DR_Silver - CR_Silver is NULL whenever either side
            ' is NULL. After this fill, such expressions give a number on every row that exists at
            ' this point.
            Comm_Q_231_10.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.6.3','231','10','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.6.3','231','10','FAILURE')"
            Create_DB_Version()
        End Try


        Try
            con.Open()
            ' Balance_Before_Silver and Balance_After_Silver are added and filled in the same way
            ' here and in Wholesale_Main, in sub-steps 25 to 28.
            Dim Comm_Q_231_11 As New SqlCommand(" 
            Alter Table Client_Statement
            Add Balance_Before_Silver numeric(18, 2)
                ", con)
            Comm_Q_231_11.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.6.3','231','11','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.6.3','231','11','FAILURE')"
            Create_DB_Version()
        End Try

        Try
            con.Open()
            Dim Comm_Q_231_12 As New SqlCommand(" 
            Update Client_Statement
            Set Balance_Before_Silver='0' WHERE Balance_Before_Silver is NULL
                ", con)
            ' A row set to 0.00 here reads as a before-balance of zero, not as unknown. Later code
            ' cannot tell such a filled row from one whose balance really was zero.
            Comm_Q_231_12.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.6.3','231','12','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.6.3','231','12','FAILURE')"
            Create_DB_Version()
        End Try

        Try
            con.Open()
            Dim Comm_Q_231_13 As New SqlCommand(" 
            Alter Table Client_Statement
            Add Balance_After_Silver numeric(18, 2)
                ", con)
            Comm_Q_231_13.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.6.3','231','13','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.6.3','231','13','FAILURE')"
            Create_DB_Version()
        End Try

        Try
            con.Open()
            Dim Comm_Q_231_14 As New SqlCommand(" 
            Update Client_Statement
            Set Balance_After_Silver='0' WHERE Balance_After_Silver is NULL
                ", con)
            Comm_Q_231_14.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.6.3','231','14','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.6.3','231','14','FAILURE')"
            Create_DB_Version()
        End Try

        Try
            con.Open()
            ' char(10) is fixed length, so each stored value is padded with spaces to 10
            ' characters and text longer than 10 characters does not fit. Unlike the numeric
            ' silver columns in the other tables, this column holds text.
            Dim Comm_Q_231_15 As New SqlCommand(" 
            Alter Table VELTENIX_CONFIG
            Add Silver_Balance char(10)
                ", con)
            Comm_Q_231_15.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.6.3','231','15','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.6.3','231','15','FAILURE')"
            Create_DB_Version()
        End Try

        Try
            con.Open()
            ' SQL Server ignores trailing spaces when it compares with =, so a later check of
            ' Silver_Balance = '0' still matches the padded value.
            Dim Comm_Q_231_16 As New SqlCommand(" 
            Update VELTENIX_CONFIG
            Set Silver_Balance = '0' 
                where Silver_Balance is Null
                ", con)
            ' .NET code that reads Silver_Balance receives '0' followed by nine spaces. A VB
            ' string comparison of that value with "0" is False unless the value is trimmed first.
            Comm_Q_231_16.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.6.3','231','16','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.6.3','231','16','FAILURE')"
            Create_DB_Version()
        End Try


        Try
            con.Open()
            ' Setup_Products gets loss, labor, alloy type and alloy price columns in sub-steps 17
            ' to 24. Each column is added and then filled, in that order.
            Dim Comm_Q_231_17 As New SqlCommand(" 
            Alter Table Setup_Products
            Add Loss_Percentage numeric(18, 2)
                ", con)
            Comm_Q_231_17.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.6.3','231','17','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.6.3','231','17','FAILURE')"
            Create_DB_Version()
        End Try

        Try
            con.Open()
            ' After this fill, a product with no loss recorded has a Loss_Percentage of 0.00 and
            ' no longer a NULL. Queries that filter on IS NULL will not find these rows.
            Dim Comm_Q_231_18 As New SqlCommand(" 
            Update Setup_Products
            Set Loss_Percentage='0' WHERE Loss_Percentage is NULL
                ", con)
            Comm_Q_231_18.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.6.3','231','18','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.6.3','231','18','FAILURE')"
            Create_DB_Version()
        End Try

        Try
            con.Open()
            Dim Comm_Q_231_19 As New SqlCommand(" 
            Alter Table Setup_Products
            Add Labor_Per_Gram numeric(18, 2)
                ", con)
            Comm_Q_231_19.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.6.3','231','19','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.6.3','231','19','FAILURE')"
            Create_DB_Version()
        End Try

        Try
            con.Open()
            Dim Comm_Q_231_20 As New SqlCommand(" 
            Update Setup_Products
            Set Labor_Per_Gram='0' WHERE Labor_Per_Gram is NULL
                ", con)
            ' On a later run, sub-step 19 logs FAILURE because the column already exists. This
            ' UPDATE then changes no rows and logs Ok, so the two rows for the pair can disagree
            ' while the schema is complete.
            Comm_Q_231_20.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.6.3','231','20','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.6.3','231','20','FAILURE')"
            Create_DB_Version()
        End Try

        Try
            con.Open()
            ' nvarchar(100) holds up to 100 Unicode characters. It is the only variable-length
            ' text column added in this step, and it is the only column filled with '' instead of
            ' 0.
            Dim Comm_Q_231_21 As New SqlCommand(" 
            Alter Table Setup_Products
            Add Alloy_Type nvarchar(100)
                ", con)
            Comm_Q_231_21.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.6.3','231','21','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.6.3','231','21','FAILURE')"
            Create_DB_Version()
        End Try

        Try
            con.Open()
            ' The empty string is a value and is not NULL. After this runs, Alloy_Type IS NULL no
            ' longer matches these rows, and reads must test for '' instead.
            Dim Comm_Q_231_22 As New SqlCommand(" 
            Update Setup_Products
            Set Alloy_Type='' WHERE Alloy_Type is NULL
                ", con)
            ' After this fill, LEN(Alloy_Type) is 0 on the filled rows. A check written as
            ' Alloy_Type = '' also matches any value made only of spaces, because the = comparison
            ' ignores trailing spaces.
            Comm_Q_231_22.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.6.3','231','22','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.6.3','231','22','FAILURE')"
            Create_DB_Version()
        End Try

        Try
            con.Open()
            ' Alloy_Price_Per_Gram is numeric while Alloy_Type is text. The two columns are
            ' therefore filled with different literals: 0 in sub-step 24 and '' in sub-step 22.
            Dim Comm_Q_231_23 As New SqlCommand(" 
            Alter Table Setup_Products
            Add Alloy_Price_Per_Gram numeric(18, 2)
                ", con)
            Comm_Q_231_23.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.6.3','231','23','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.6.3','231','23','FAILURE')"
            Create_DB_Version()
        End Try

        Try
            con.Open()
            Dim Comm_Q_231_24 As New SqlCommand(" 
            Update Setup_Products
            Set Alloy_Price_Per_Gram='0' WHERE Alloy_Price_Per_Gram is NULL
                ", con)
            Comm_Q_231_24.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.6.3','231','24','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.6.3','231','24','FAILURE')"
            Create_DB_Version()
        End Try

        Try
            con.Open()
            ' Wholesale_Main takes the same before and after silver balance pair as
            ' Client_Statement, each set to 0 where it is NULL.
            Dim Comm_Q_231_25 As New SqlCommand(" 
            Alter Table Wholesale_Main
            Add Balance_Before_Silver numeric(18, 2)
                ", con)
            Comm_Q_231_25.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.6.3','231','25','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.6.3','231','25','FAILURE')"
            Create_DB_Version()
        End Try

        Try
            con.Open()
            ' Sub-steps 25 to 28 change only Wholesale_Main. The columns of the same names in
            ' Client_Statement from sub-steps 11 to 14 are separate, and neither fill reads the
            ' other.
            Dim Comm_Q_231_26 As New SqlCommand(" 
            Update Wholesale_Main
            Set Balance_Before_Silver='0' WHERE Balance_Before_Silver is NULL
                ", con)
            Comm_Q_231_26.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.6.3','231','26','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.6.3','231','26','FAILURE')"
            Create_DB_Version()
        End Try

        Try
            con.Open()
            Dim Comm_Q_231_27 As New SqlCommand(" 
            Alter Table Wholesale_Main
            Add Balance_After_Silver numeric(18, 2)
                ", con)
            Comm_Q_231_27.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.6.3','231','27','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.6.3','231','27','FAILURE')"
            Create_DB_Version()
        End Try

        Try
            con.Open()
            ' If this fill fails, old Wholesale_Main rows keep NULL in Balance_After_Silver while
            ' Balance_Before_Silver may already hold 0.00. The pair can then disagree until the
            ' step runs again.
            Dim Comm_Q_231_28 As New SqlCommand(" 
            Update Wholesale_Main
            Set Balance_After_Silver='0' WHERE Balance_After_Silver is NULL
                ", con)
            Comm_Q_231_28.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.6.3','231','28','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.6.3','231','28','FAILURE')"
            Create_DB_Version()
        End Try

        Try
            con.Open()
            ' This is the last sub-step pair of step 231. Its fill is sub-step 30, so the next
            ' free HF_SUB_ID is 31.
            Dim Comm_Q_231_29 As New SqlCommand(" 
            Alter Table Wholesale_Details
            Add Weight_995_Silver numeric(18, 2)
                ", con)
            Comm_Q_231_29.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.6.3','231','29','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.6.3','231','29','FAILURE')"
            Create_DB_Version()
        End Try

        Try
            con.Open()
            ' As in every fill, the WHERE clause is the only thing that protects existing data.
            ' Without IS NULL, a later run would reset every Weight_995_Silver value to 0.00.
            Dim Comm_Q_231_30 As New SqlCommand(" 
            Update Wholesale_Details
            Set Weight_995_Silver='0' WHERE Weight_995_Silver is NULL
                ", con)
            Comm_Q_231_30.ExecuteNonQuery()
            con.Close()
            ' On a run where nothing fails, this Ok row for sub-step 30 is the last HF_LOG row the
            ' method writes, and the method then returns.
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.6.3','231','30','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.6.3','231','30','FAILURE')"
            Create_DB_Version()
        End Try

    End Sub

End Class
