' Applies two database hotfixes over the connection con, each as a fixed series of numbered steps.
' Every step opens con, runs one ALTER, UPDATE or TRUNCATE statement and closes con. It then sets
' sql_Statement to an HF_LOG insert holding the hotfix ID, the step number as HF_SUB_ID, a
' DB_Version string and 'Ok' or 'Failure', and calls Create_DB_Version. Each step sits in its own
' Try block, so a failing step is logged and the next one still runs. con must be closed when
' either Sub starts, or step 1's Open throws and that step logs Failure.
Imports System.IO.Ports
Imports System.Net.Mail
Imports System.Security.Cryptography
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Web
Imports Newtonsoft
Imports Newtonsoft.Json
Imports System.Windows.Forms.VisualStyles.VisualStyleElement.Window
Imports QRCoder
Imports DPFP
Imports DPFP.Capture

Partial Public Class Frm_LOGO
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Adds a Counter column to Z_Barcode and Z_Barcode_Return, then empties both tables. The steps
    ''' are logged as HF_ID 64, sub-steps 1 to 4, with DB_Version 5.8.7.1.
    ''' </summary>
    Sub Execute_HF_64()
        Try
            con.Open()
            Dim A As New SqlClient.SqlCommand("
               Alter Table Z_Barcode
               Add Counter nvarchar(50)
                ", con)
            ' If Counter already exists, SQL Server rejects the ALTER. A second run of this hotfix
            ' therefore logs Failure for this step and carries on rather than stopping.
            A.ExecuteNonQuery()
            con.Close()
            ' sql_Statement is a shared field, so it is set just before each Create_DB_Version
            ' call. Now is concatenated as ISO 8601 text with the invariant culture.
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.7.1','64','1','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            ' SqlConnection.Open throws on a connection that is already open, so the Catch closes
            ' con to let the next step open it again. Close does not throw when con never opened.
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.7.1','64','1','Failure')"
            ' Create_DB_Version is called in both branches. Only the Status literal differs
            ' between them, 'Ok' or 'Failure'.
            Create_DB_Version()
        End Try
        ' This step does not depend on step 1: it runs and logs sub-step 2 whether or not the
        ' first ALTER succeeded.
        Try
            con.Open()
            Dim A As New SqlClient.SqlCommand("
               Alter Table Z_Barcode_Return
               Add Counter nvarchar(50)
                ", con)
            A.ExecuteNonQuery()
            con.Close()
            ' The Ok and Failure inserts of one step share the same HF_SUB_ID, so the log tells
            ' steps apart by ID and outcomes by Status.
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.7.1','64','2','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.7.1','64','2','Failure')"
            Create_DB_Version()
        End Try
        Try
            con.Open()
            ' TRUNCATE removes every row of Z_Barcode_Return with no filter. After steps 3 and 4,
            ' neither table holds rows from before the Counter column was added.
            Dim A As New SqlClient.SqlCommand("
               Truncate Table Z_Barcode_Return
                              ", con)
            A.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.7.1','64','3','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.7.1','64','3','Failure')"
            Create_DB_Version()
        End Try
        Try
            con.Open()
            ' This runs even if step 3 failed, so Z_Barcode can be emptied while Z_Barcode_Return
            ' still has rows.
            Dim A As New SqlClient.SqlCommand("
               Truncate Table Z_Barcode
                              ", con)
            A.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.7.1','64','4','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.7.1','64','4','Failure')"
            Create_DB_Version()
        End Try
    End Sub
    ''' <summary>
    ''' Adds two char(10) columns to VELTENIX_CONFIG and sets their Null values to '0'. The steps
    ''' are logged as HF_ID 65, sub-steps 1 to 4, with DB_Version 5.8.7.2.
    ''' </summary>
    Sub Execute_HF_65()
        Try
            con.Open()
            Dim A As New SqlClient.SqlCommand("
               Alter Table VELTENIX_CONFIG
               Add Sales_RV_Panel char(10)
                ", con)
            A.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.7.2','65','1','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.7.2','65','1','Failure')"
            Create_DB_Version()
        End Try
        Try
            con.Open()
            Dim A As New SqlClient.SqlCommand("
               Alter Table VELTENIX_CONFIG
               Add Force_Single_Functions char(10)
                ", con)
            A.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.7.2','65','2','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.7.2','65','2','Failure')"
            Create_DB_Version()
        End Try
        ' Steps 3 and 4 need the columns from steps 1 and 2. If a column already exists from an
        ' earlier run, its ALTER logs Failure but this UPDATE still succeeds. If the column is
        ' missing, this UPDATE fails and logs Failure under its own sub-step.
        Try
            con.Open()
            ' char(10) pads with spaces, so '0' is stored as '0' followed by nine spaces. SQL
            ' Server's = comparison ignores trailing spaces, so a later test against '0' still
            ' matches. Only Null rows change, so values already set are kept on a rerun.
            Dim A As New SqlClient.SqlCommand("
             Update VELTENIX_CONFIG
               Set Sales_RV_Panel ='0' where Sales_RV_Panel is Null
                ", con)
            A.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.7.2','65','3','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.7.2','65','3','Failure')"
            Create_DB_Version()
        End Try
        Try
            con.Open()
            ' This is the same Null fill for Force_Single_Functions. Any row that already holds a
            ' value is left unchanged.
            Dim A As New SqlClient.SqlCommand("
             Update VELTENIX_CONFIG
               Set Force_Single_Functions ='0' where Force_Single_Functions is Null
                ", con)
            A.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.7.2','65','4','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.7.2','65','4','Failure')"
            Create_DB_Version()
        End Try
    End Sub
End Class
