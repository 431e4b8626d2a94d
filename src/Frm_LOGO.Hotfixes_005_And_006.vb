Imports System.Data.SqlClient

Partial Public Class Frm_LOGO
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs nine steps and writes one HF_LOG row per step, either Ok or FAILURE. A
    ''' Create_DB_Version call that throws inside a Catch leaves the method, so every later step is
    ''' skipped.
    ''' </summary>
    Sub Execute_HF_5()
        Try
            ' Each step has its own Try so that one failing statement, such as adding a column
            ' that already exists on a rerun, is logged as FAILURE and the remaining steps still
            ' run.
            con.Open()
            Dim cmd As New SqlCommand("Alter Table Purchase_Order_Details Add Model nvarchar(50) ", con)
            cmd.ExecuteNonQuery()
            con.Close()
            ' Now is turned into ISO 8601 text with the invariant culture before SQL Server parses it
            ' into Entry_Date. The log insert is placed in sql_Statement just before
            ' Create_DB_Version is called.
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.2.0.1','5','1','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            ' This runs when Open, the ALTER or the Ok logging throws. The HF_LOG row keeps only
            ' the FAILURE status, with no error text.
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.2.0.1','5','1','FAILURE')"
            Create_DB_Version()
        End Try
        Try
            con.Open()
            ' The same Model nvarchar(50) column goes on Purchase_Order_Details, Inventory and
            ' Order_Details in sub steps 1 to 3. Each table's add succeeds or fails on its own.
            Dim cmd As New SqlCommand("Alter Table Inventory Add Model nvarchar(50) ", con)
            cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.2.0.1','5','2','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.2.0.1','5','2','FAILURE')"
            Create_DB_Version()
        End Try
        Try
            con.Open()
            Dim cmd As New SqlCommand("Alter Table Order_Details Add Model nvarchar(50) ", con)
            cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.2.0.1','5','3','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.2.0.1','5','3','FAILURE')"
            Create_DB_Version()
        End Try

        Try
            con.Open()
            ' CREATE TABLE fails if the table already exists, so a second run logs FAILURE for
            ' this step.
            Dim cmd As New SqlCommand(" CREATE TABLE [dbo].[Setup_Repair_Services_Mapping](
    [Service_Type] [nvarchar](50) NULL,
    [S_ID] [numeric](18, 0) NULL,
    [Delete_Flag] [char](10) NULL,   
 [Delete_Date] [datetime] NULL,   
    [Delete_User] [nvarchar](50) NULL, 
    [ID] [numeric](18, 0) IDENTITY(1, 1) Not NULL
) ON [PRIMARY]
", con)
            ' IDENTITY(1, 1) numbers ID from 1 upward in steps of 1 as rows are inserted. No
            ' PRIMARY KEY constraint is declared on it.
            cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.2.0.1','5','4','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.2.0.1','5','4','FAILURE')"
            Create_DB_Version()
        End Try

        Try
            con.Open()
            ' nvarchar(50) is long enough for the 12-character value 'Repair Order' that the next
            ' step fills in.
            Dim cmd As New SqlCommand("Alter Table product Add Category nvarchar(50) ", con)
            cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.2.0.1','5','5','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.2.0.1','5','5','FAILURE')"
            Create_DB_Version()
        End Try

        Try
            con.Open()
            ' Must run after the Category column add above, or the column does not exist yet. Rows
            ' saved before the column existed get 'Repair Order'; later rows keep any value
            ' already set. This step logs under HF_SUB_ID 9, apart from the column add's 5.
            Dim cmd As New SqlCommand("Update product set Category = 'Repair Order' where category is null ", con)
            cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.2.0.1','5','9','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.2.0.1','5','9','FAILURE')"
            Create_DB_Version()
        End Try


        Try
            con.Open()
            ' numeric(18,2) holds up to 16 digits before the point and 2 after, for example
            ' 1234.56.
            Dim cmd As New SqlCommand("Alter table Z_MO Add Balance_AFter numeric(18,2)  ", con)
            cmd.ExecuteNonQuery()
            con.Close()
            ' Steps run in the order 1 to 5, then 9, then 6 to 8, so sorting HF_LOG by HF_SUB_ID
            ' does not give the order in which they ran.
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.2.0.1','5','6','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.2.0.1','5','6','FAILURE')"
            Create_DB_Version()
        End Try

        Try
            con.Open()
            ' This column has the same numeric(18,2) type as Balance_AFter. Neither column is
            ' filled here, so existing Z_MO rows keep null in both.
            Dim cmd As New SqlCommand("Alter table Z_MO Add Balance_AFter_Gold numeric(18,2)  ", con)
            cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.2.0.1','5','7','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.2.0.1','5','7','FAILURE')"
            Create_DB_Version()
        End Try

        Try
            con.Open()
            Dim cmd As New SqlCommand(" CREATE TABLE [dbo].[Gems_Audit_Log](
    [Barcode] [nvarchar](50) NULL,
    [CT] [nvarchar](50) NULL,
    [Stones] [nvarchar](50) NULL,
    [Action] [nvarchar](50) NULL,
 [Entry_Date] [datetime] NULL,   
    [Modified_by] [nvarchar](50) NULL, 
 [CT_Balance] [nvarchar](50) NULL,
    [Stones_Balance] [nvarchar](50) NULL,
    [ID] [numeric](18, 0) IDENTITY(1, 1) Not NULL
) ON [PRIMARY]
", con)
            ' CT, Stones and their balance columns are nvarchar(50), so sums or numeric
            ' comparisons on them need a conversion first. A second run fails here, as with the
            ' other CREATE TABLE step.
            cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.2.0.1','5','8','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.2.0.1','5','8','FAILURE')"
            Create_DB_Version()
        End Try


    End Sub


    Sub Execute_HF_6()
        Try
            con.Open()
            ' This table has no identity or key column, unlike the tables created in Execute_HF_5.
            Dim cmd As New SqlCommand("CREATE TABLE [dbo].[Z_Print_Funds_Transfer](
	[Source] [nvarchar](50) NULL,
	[Target] [nvarchar](50) NULL,
	[Amount_18] [numeric](18, 2) NULL,
	[Amount_995] [numeric](18, 2) NULL,
	[Notes] [nvarchar](250) NULL
) ON [PRIMARY]

 ", con)
            ' Amount_18 and Amount_995 keep two decimals, so a value such as 10.005 inserted later
            ' is stored as 10.01.
            cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.2.0.1','6','1','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.2.0.1','6','1','FAILURE')"
            Create_DB_Version()
        End Try

    End Sub

End Class
