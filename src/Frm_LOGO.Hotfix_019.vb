' Applies hotfix 19 to the SQL Server database through the form's shared connection. It creates a
' reference-number table and seeds it from the highest production order number, creates two quote
' tables, adds columns to Z_Certificate, Purchase_Order_Details, Inventory and Polish_Orders, and
' backfills the new Polish_Orders column. Every step is its own Try block that opens con, runs one
' command and closes con. It then puts an HF_LOG insert with the hotfix number, sub-step number
' and Ok or Failure into sql_Statement and calls Create_DB_Version. A failing step is logged and
' the following steps still run.
Imports System
Imports System.Data
Imports System.Data.SqlClient

Partial Public Class Frm_LOGO
    Inherits System.Windows.Forms.Form

    Public Sub Execute_HF_19()
        ' Assigned on both paths of the lookup block, so it always holds a value before the
        ' seeding insert uses it.
        Dim MyID As String
        Try
            ' The shared connection is closed in both branches of every step, because opening an
            ' already open SqlConnection throws and would make the next step fail.
            con.Open()
            Dim cmd5 As SqlCommand
            ' The identity column supplies the numbering. Dummy_Field gives an insert a column to
            ' write a blank into.
            cmd5 = New SqlCommand("
        
 CREATE TABLE [dbo].[Production_Ref_Number](
 [ID] [numeric](18, 0) IDENTITY(1, 1) Not NULL,   
[Dummy_Field] [char](10) NULL
   
) ON [PRIMARY]
", con)
            cmd5.ExecuteNonQuery()
            con.Close()
            ' The log row records hotfix 19, sub-step 1, Ok. The sub-step number is the only thing
            ' that tells the steps of this hotfix apart in HF_LOG.
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.5.0.2','19','1','Ok')"
            ' The log text is assigned to sql_Statement immediately before each Create_DB_Version
            ' call. New steps should keep that pairing so each call logs its own step.
            Create_DB_Version()
        Catch ex As Exception
            ' CREATE TABLE fails if the table already exists, so a rerun logs Failure here but
            ' still continues to the seeding step.
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.5.0.2','19','1','Failure')"
            Create_DB_Version()
        End Try

        Try
            ' MAX returns exactly one row with one column, which is NULL when Production_Order has
            ' no rows.
            sql = " Select Max(ref_number) FROM Production_Order "
            cmd = New SqlCommand(sql, con)
            adp = New SqlDataAdapter(cmd)
            Dim dt1 As New DataTable
            con.Open()
            ' The SELECT runs here with its result discarded, and then runs again inside Fill,
            ' which loads the single value into dt1.
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt1)
            con.Close()
            ' The grid is only used to read the single MAX value at cell (0,0).
            DG_TEMP.DataSource = dt1

            ' Continues numbering from the highest existing order number. For example, a maximum
            ' ref_number of 250 gives MyID "251". A NULL maximum from an empty table, a missing
            ' table or a value beyond Integer range throws and falls through to the catch.
            MyID = CStr(CInt(DG_TEMP.Item(0, 0).Value.ToString) + 1)

        Catch ex As Exception
            ' Starting number used whenever the current maximum cannot be read.
            MyID = "101"
            ' Close is needed because the failure can happen while the connection is still open.
            ' Closing an already closed SqlConnection does not throw.
            con.Close()

        End Try

        Try
            con.Open()
            Dim cmd7 As SqlCommand
            ' An explicit ID can only go into the identity column while IDENTITY_INSERT is ON. It
            ' is turned OFF in the same batch because a session can have it on for only one table
            ' at a time.
            cmd7 = New SqlCommand("
SET IDENTITY_INSERT Production_Ref_Number ON
      INSERT INTO Production_Ref_Number (ID,Dummy_Field) VALUES ( @ID,N' ')
      SET IDENTITY_INSERT Production_Ref_Number OFF
                   ", con)
            ' The seed is the maximum plus one. Inserting an explicit ID above the current
            ' identity moves the identity past it. For example, a maximum of 250 stores ID 251,
            ' and the next generated ID is 252. With the fallback of 101, the next generated ID is
            ' 102. The string parameter is converted by SQL Server to numeric(18,0).
            cmd7.Parameters.AddWithValue("@ID", MyID)
            cmd7.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.5.0.2','19','2','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.5.0.2','19','2','Failure')"
            Create_DB_Version()
        End Try

        Try
            con.Open()
            Dim cmd1 As SqlCommand
            ' Creates a table with a single nullable nvarchar(250) column and no key. A rerun
            ' fails because the table exists, and that failure is logged as sub-step 3.
            cmd1 = New SqlCommand("
        
CREATE TABLE [dbo].[Display_Quote](
	[Quote] [nvarchar](250) NULL
) ON [PRIMARY]

", con)
            cmd1.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.6.0.0','19','3','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.6.0.0','19','3','Failure')"
            Create_DB_Version()
        End Try
        Try
            con.Open()
            Dim cmd1 As SqlCommand
            ' Same shape as Display_Quote, logged as sub-step 4.
            cmd1 = New SqlCommand("
        
CREATE TABLE [dbo].[Display_Quote2](
	[Quote] [nvarchar](250) NULL
) ON [PRIMARY]


", con)
            cmd1.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.6.0.0','19','4','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.6.0.0','19','4','Failure')"
            Create_DB_Version()
        End Try
        Try
            ' ALTER TABLE ADD fails when the column already exists. That failure is logged and the
            ' next step runs anyway.
            con.Open()
            Dim cmd1 As SqlCommand
            ' The new column is nullable with no default, so existing certificate rows get NULL.
            cmd1 = New SqlCommand("
        
Alter Table Z_Certificate
Add Address nvarchar(50)

", con)
            cmd1.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.6.0.0','19','5','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.6.0.0','19','5','Failure')"
            Create_DB_Version()
        End Try
        Try
            con.Open()
            Dim cmd6 As SqlCommand
            ' Adds the first of two numeric(18,2) columns to Purchase_Order_Details. Existing rows
            ' get NULL.
            cmd6 = New SqlCommand("
        
   Alter Table Purchase_Order_Details
        Add T_Other6 numeric (18,2)
", con)
            cmd6.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.6.0.0','19','6','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.6.0.0','19','6','Failure')"
            Create_DB_Version()
        End Try

        Try
            con.Open()
            Dim cmd7 As SqlCommand
            ' Logged as sub-step 7. It runs even if sub-step 6 failed, because the two ALTERs are
            ' independent.
            cmd7 = New SqlCommand("
        
   Alter Table Purchase_Order_Details
        Add T_Other7 numeric (18,2)
", con)
            cmd7.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.6.0.0','19','7','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.6.0.0','19','7','Failure')"
            Create_DB_Version()
        End Try

        Try
            con.Open()
            Dim cmd8 As SqlCommand
            ' Inventory gets the same pair of columns as Purchase_Order_Details, logged as
            ' sub-steps 8 and 9.
            cmd8 = New SqlCommand("
        
   Alter Table Inventory
        Add T_Other6 numeric (18,2)
", con)
            cmd8.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.6.0.0','19','8','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.6.0.0','19','8','Failure')"
            Create_DB_Version()
        End Try
        Try
            con.Open()
            Dim cmd9 As SqlCommand
            ' Logged as sub-step 9. A rerun fails here once the column exists, and the failure is
            ' only logged.
            cmd9 = New SqlCommand("
        
   Alter Table Inventory
        Add T_Other7 numeric (18,2)
", con)
            cmd9.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.6.0.0','19','9','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.6.0.0','19','9','Failure')"
            Create_DB_Version()
        End Try
        ' E_ID is numeric(18,2), so the text '1' in step 11 is implicitly converted to 1.00.
        Try
            con.Open()
            Dim cmd10 As SqlCommand
            ' Existing Polish_Orders rows get NULL in the new column until step 11 fills them.
            cmd10 = New SqlCommand("
        
   Alter Table Polish_Orders
        Add E_ID numeric (18,2)
", con)
            cmd10.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.6.0.0','19','10','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.6.0.0','19','10','Failure')"
            Create_DB_Version()
        End Try
        ' Must run after step 10 has added E_ID. It backfills only rows whose E_ID is still null,
        ' so any values already set are left unchanged.
        Try
            con.Open()
            Dim cmd11 As SqlCommand
            cmd11 = New SqlCommand("
        
 Update Polish_Orders
        Set E_ID ='1' where E_ID is null
", con)
            ' If step 10 failed only because E_ID already exists, this still succeeds. If the
            ' column is absent, the UPDATE fails and sub-step 11 is logged as Failure.
            cmd11.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.6.0.0','19','11','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.6.0.0','19','11','Failure')"
            Create_DB_Version()
        End Try
    End Sub

End Class
