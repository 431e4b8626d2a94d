' Applies hotfix 232 as three schema steps over the shared connection con: it creates an RFID
' remaining-inventory table, adds a Default_Purity column to Setup_Products, then replaces that
' column's nulls with empty strings. Each step sits in its own Try, so a failing step records
' FAILURE under its sub-ID (1 to 3) and the next step still runs.
Imports System.Data.SqlClient
Partial Public Class Frm_LOGO
    Inherits System.Windows.Forms.Form

    Public Sub Execute_HF_232()
        Try
            con.Open()
            Dim sqlquery As New SqlCommand(" 
                   
CREATE TABLE [dbo].[RFID_Inventory_Remaining](
	[ID] [numeric](18, 0) IDENTITY(1,1) NOT NULL,
	[Barcode] [nvarchar](50) NULL,
	[Warehouse] [nvarchar](50) NULL
) ON [PRIMARY]

                ", con)
            sqlquery.ExecuteNonQuery()
            con.Close()
            ' The timestamp uses a fixed pattern with the invariant culture, so the text written
            ' to Entry_Date does not vary with the machine's regional settings. The log row is
            ' placed in sql_Statement before Create_DB_Version is called.
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.6.3','232','1','Ok')"
            Create_DB_Version()
        Catch
            ' Any exception from opening, running or closing lands here, and the step is logged
            ' with the same sub-ID 1 but status FAILURE.
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.6.3','232','1','FAILURE')"
            Create_DB_Version()
        End Try
        Try
            con.Open()
            Dim sqlquery As New SqlCommand(" 
                   
   Alter Table Setup_Products
            Add Default_Purity Nvarchar(50)
                ", con)
            sqlquery.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.6.3','232','2','Ok')"
            Create_DB_Version()
        Catch
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.6.3','232','2','FAILURE')"
            Create_DB_Version()
        End Try
        ' This step needs the Default_Purity column from step 2. If step 2 failed only because the
        ' column already existed, this step still runs and fills that column's nulls.
        Try
            con.Open()
            Dim sqlquery As New SqlCommand(" 
                   
   Update Setup_Products
            Set Default_Purity ='' where Default_Purity is Null
                ", con)
            sqlquery.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.6.3','232','3','Ok')"
            Create_DB_Version()
        Catch
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.6.3','232','3','FAILURE')"
            Create_DB_Version()
        End Try
    End Sub


End Class
