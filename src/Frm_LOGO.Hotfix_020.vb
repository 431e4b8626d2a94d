' Brings a SQL Server database forward by one batch of changes: new columns on
' Client_Payment_Details, License, inventory and Clients, defaults and copied values for those
' columns, three payment reference-number tables seeded from existing receipt numbers, and a
' one-row settings table. Each step runs in its own Try block on the shared connection con, and
' opens and closes that connection itself, so a failing step is recorded and the next one still
' runs. After each step the routine puts an HF_LOG insert into the shared sql_Statement field,
' tagged with HF_ID 20, that step's sub-id and Ok or Failure, and then calls Create_DB_Version.
' Steps that fill or copy values depend on the column-adding steps before them, and each reference
' table is seeded right after it is created.
Imports System.Data.SqlClient
Imports System.Security.Cryptography
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Web.UI.WebControls
Imports System.Drawing.Text
Imports System.Drawing.Imaging
Imports System.Drawing.Drawing2D
Imports AForge.Video
Imports AForge.Video.DirectShow
Imports System.Drawing.Printing

Partial Public Class Frm_LOGO
    Inherits System.Windows.Forms.Form


#Region "Automated Historical Scripts"


    ''' <summary>
    ''' Runs eighteen logged steps in a fixed order, plus three unlogged reads of the highest
    ''' receipt number. An exception raised by a step's SQL is caught in that step's block, which
    ''' closes con and logs Failure for that sub-id. On a second run the ALTER and CREATE steps
    ''' therefore log Failure, because the column or table already exists, while the NULL-guarded
    ''' updates and the IF NOT EXISTS seed still run.
    ''' </summary>
    Public Sub Execute_HF_20()

        ' Holds the ID that seeds each reference table. It is reassigned before each of the three
        ' seeding inserts, either from the maximum receipt number or from the fallback 101.
        Dim Next_Val As String
        Try
            ' Each step opens con itself and closes it on both paths, so con must be closed when
            ' this runs. An already open SqlConnection makes Open throw, and the step is then
            ' logged as Failure.
            con.Open()
            Dim cmd As New SqlClient.SqlCommand _
                    ("
        
 Alter table Client_Payment_Details
Add Remarks nvarchar(350)
", con)
            cmd.ExecuteNonQuery()
            con.Close()
            ' Now is formatted as ISO 8601 text with the invariant culture, and SQL Server then
            ' parses that text into Entry_Date.
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.6.3.0','20','1','Ok')"
            ' Create_DB_Version is reached with sql_Statement already holding this step's log
            ' insert, here sub-id 1 with Ok.
            Call Create_DB_Version()
        Catch ex As Exception
            ' Close runs before logging, so con is left closed for the next step even when Open or
            ' ExecuteNonQuery failed.
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.6.3.0','20','1','Failure')"
            Call Create_DB_Version()
        End Try

        ' Adds the Dynamic_Warehouse column to License, which the next step needs in place before
        ' it sets defaults.
        Try
            con.Open()
            Dim cmd As New SqlClient.SqlCommand _
                    ("
        
 Alter table License
Add Dynamic_Warehouse char(10)
", con)
            cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.6.3.0','20','2','Ok')"
            Call Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.6.3.0','20','2','Failure')"
            Call Create_DB_Version()
        End Try

        ' Only NULL rows are set, so rows that existed before the column was added get 0. A re-run
        ' leaves values changed since then untouched. SQL Server converts the integer 0 for the
        ' char(10) column.
        Try
            con.Open()
            Dim cmd As New SqlClient.SqlCommand _
                    ("
        
Update License
Set Dynamic_Warehouse =0 where dynamic_Warehouse is null
", con)
            cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.6.3.0','20','3','Ok')"
            Call Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.6.3.0','20','3','Failure')"
            Call Create_DB_Version()
        End Try

        ' Sub-ids 4 and 5 add the tagged weight columns that sub-ids 6 and 7 fill. If a column
        ' already exists the ADD fails and is logged, but the copy steps still find the column.
        Try
            con.Open()
            Dim cmd As New SqlClient.SqlCommand _
                    ("
        
alter table inventory
add G_Tagged_Weight_Gold numeric(18,2)
", con)
            cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.6.3.0','20','4','Ok')"
            Call Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.6.3.0','20','4','Failure')"
            Call Create_DB_Version()
        End Try

        Try
            con.Open()
            Dim cmd As New SqlClient.SqlCommand _
                    ("
        
alter table inventory
add G_Tagged_Weight_Gold2 numeric(18,2)
", con)
            cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.6.3.0','20','5','Ok')"
            Call Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.6.3.0','20','5','Failure')"
            Call Create_DB_Version()
        End Try

        ' Copies G_Weight_Gold into the tagged column only where the source has a value and the
        ' target is still NULL. For example, a row with G_Weight_Gold 12.50 and no tagged weight
        ' gets 12.50, while a row already tagged 11.00 keeps 11.00, so running this again changes
        ' nothing.
        Try
            con.Open()
            Dim cmd As New SqlClient.SqlCommand _
                    ("
        
Update inventory
set  G_Tagged_Weight_Gold =G_Weight_Gold where G_Weight_Gold is not null and G_Tagged_Weight_Gold is Null
", con)
            cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.6.3.0','20','6','Ok')"
            Call Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.6.3.0','20','6','Failure')"
            Call Create_DB_Version()
        End Try

        ' Uses the same copy rule as sub-id 6, applied to the second gold weight pair.
        Try
            con.Open()
            Dim cmd As New SqlClient.SqlCommand _
                    ("
        
Update inventory
set  G_Tagged_Weight_Gold2 =G_Weight_Gold2 where G_Weight_Gold2 is not null and G_Tagged_Weight_Gold2 is Null
", con)
            cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.6.3.0','20','7','Ok')"
            Call Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.6.3.0','20','7','Failure')"
            Call Create_DB_Version()
        End Try

        ' Sub-ids 8 and 9 repeat the add-then-default pattern of sub-ids 2 and 3 for
        ' Simplified_Inventory_View on License.
        Try
            con.Open()
            Dim cmd As New SqlClient.SqlCommand _
                    ("
        
 Alter table License
Add Simplified_Inventory_View char(10)
", con)
            cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.6.3.0','20','8','Ok')"
            Call Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.6.3.0','20','8','Failure')"
            Call Create_DB_Version()
        End Try

        Try
            con.Open()
            Dim cmd As New SqlClient.SqlCommand _
                    ("
        
Update License
Set Simplified_Inventory_View =0 where Simplified_Inventory_View is null
", con)
            cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.6.3.0','20','9','Ok')"
            Call Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.6.3.0','20','9','Failure')"
            Call Create_DB_Version()
        End Try

        ' Creates a table with an IDENTITY(1,1) ID and one nullable char(10) column. The next two
        ' blocks seed its ID from the highest client receipt number.
        Try
            con.Open()
            Dim cmd As New SqlClient.SqlCommand _
                    ("
        
 CREATE TABLE [dbo].[Client_Payment_Ref_Number](
 [ID] [numeric](18, 0) IDENTITY(1, 1) Not NULL,   
[Dummy_Field] [char](10) NULL
   
) ON [PRIMARY]
", con)
            cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.6.3.0','20','10','Ok')"
            Call Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.6.3.0','20','10','Failure')"
            Call Create_DB_Version()
        End Try

        Try
            ' Nothing is written to HF_LOG for this read. A failure here only switches Next_Val to
            ' the fallback value.
            sql = " Select Max(Receipt_Number) FROM Client_Payment_Details "
            cmd = New SqlClient.SqlCommand(sql, con)
            adp = New SqlClient.SqlDataAdapter(cmd)
            Dim ds As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(ds)
            con.Close()
            ' The single MAX value is read back through DG_TEMP after the result table is bound to
            ' it.
            DG_TEMP.DataSource = ds
            ' CInt followed by CStr turns the maximum into whole-number text, so a maximum of 250
            ' gives Next_Val '250'. On an empty table MAX returns NULL, which cannot be converted,
            ' so the catch below takes over. A value beyond the Int32 range also ends up there.
            Next_Val = CStr(CInt(DG_TEMP.Item(0, 0).Value.ToString))

        Catch ex As Exception
            ' 101 is the seed used whenever no maximum could be read, including when the query or
            ' the connection failed.
            Next_Val = "101"
            con.Close()
        End Try
        Try
            con.Open()
            ' IDENTITY_INSERT is switched on just for this insert so that an explicit ID can be
            ' written, then switched off, because SQL Server allows only one table per session to
            ' have it on. Inserting an ID above the current identity value moves the identity
            ' forward, so with Next_Val 250 the next row inserted without an ID gets 251.
            Dim cmd As New SqlClient.SqlCommand _
        ("
SET IDENTITY_INSERT Client_Payment_Ref_Number ON
      INSERT INTO Client_Payment_Ref_Number (ID,Dummy_Field) VALUES ( @ID,N' ')
      SET IDENTITY_INSERT Client_Payment_Ref_Number OFF
                   ", con)
            ' Next_Val is passed as text, and SQL Server converts it to numeric(18,0) for the ID
            ' column.
            cmd.Parameters.AddWithValue("@ID", Next_Val)
            cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.6.3.0','20','11','Ok')"
            Call Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.6.3.0','20','11','Failure')"
            Call Create_DB_Version()
        End Try


        ' Sub-ids 12 and 13 repeat the create-then-seed pair for supplier payments, reading
        ' Supplier_Payment_Details.
        Try
            con.Open()
            Dim cmd As New SqlClient.SqlCommand _
                    ("
        
 CREATE TABLE [dbo].[Supplier_Payment_Ref_Number](
 [ID] [numeric](18, 0) IDENTITY(1, 1) Not NULL,   
[Dummy_Field] [char](10) NULL
   
) ON [PRIMARY]
", con)
            cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.6.3.0','20','12','Ok')"
            Call Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.6.3.0','20','12','Failure')"
            Call Create_DB_Version()
        End Try

        Try
            sql = " Select Max(Receipt_Number) FROM Supplier_Payment_Details "
            cmd = New SqlClient.SqlCommand(sql, con)
            adp = New SqlClient.SqlDataAdapter(cmd)
            Dim ds As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(ds)
            con.Close()
            DG_TEMP.DataSource = ds
            Next_Val = CStr(CInt(DG_TEMP.Item(0, 0).Value.ToString))

        Catch ex As Exception
            ' Next_Val is reset here rather than keeping the client value, so each table is seeded
            ' from its own receipts or from 101.
            Next_Val = "101"
            con.Close()
        End Try

        Try
            con.Open()
            Dim cmd As New SqlClient.SqlCommand _
        ("
SET IDENTITY_INSERT Supplier_Payment_Ref_Number ON
      INSERT INTO Supplier_Payment_Ref_Number (ID,Dummy_Field) VALUES ( @ID,N' ')
      SET IDENTITY_INSERT Supplier_Payment_Ref_Number OFF
                   ", con)
            cmd.Parameters.AddWithValue("@ID", Next_Val)
            cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.6.3.0','20','13','Ok')"
            Call Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.6.3.0','20','13','Failure')"
            Call Create_DB_Version()
        End Try


        ' The expense table follows the same pattern. Its seeding insert is logged as sub-id 18,
        ' after sub-id 14 and before 15, so HF_LOG sub-ids do not follow execution order.
        Try
            con.Open()
            Dim cmd As New SqlClient.SqlCommand _
                    ("
        
 CREATE TABLE [dbo].[Expense_Payment_Ref_Number](
 [ID] [numeric](18, 0) IDENTITY(1, 1) Not NULL,   
[Dummy_Field] [char](10) NULL
   
) ON [PRIMARY]
", con)
            cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.6.3.0','20','14','Ok')"
            Call Create_DB_Version()

        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.6.3.0','20','14','Failure')"
            Call Create_DB_Version()
        End Try


        Try
            sql = " Select Max(Receipt_Number) FROM Expense_Payment_Details "
            cmd = New SqlClient.SqlCommand(sql, con)
            adp = New SqlClient.SqlDataAdapter(cmd)
            Dim ds As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(ds)
            con.Close()
            DG_TEMP.DataSource = ds
            Next_Val = CStr(CInt(DG_TEMP.Item(0, 0).Value.ToString))

        Catch ex As Exception
            Next_Val = "101"
            con.Close()
        End Try

        Try
            con.Open()
            Dim cmd As New SqlClient.SqlCommand _
        ("
SET IDENTITY_INSERT Expense_Payment_Ref_Number ON
      INSERT INTO Expense_Payment_Ref_Number (ID,Dummy_Field) VALUES ( @ID,N' ')
      SET IDENTITY_INSERT Expense_Payment_Ref_Number OFF
                   ", con)
            cmd.Parameters.AddWithValue("@ID", Next_Val)
            cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.6.3.0','20','18','Ok')"
            Call Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.6.3.0','20','18','Failure')"
            Call Create_DB_Version()
        End Try

        ' Creates the settings table. All six flag columns are nullable nchar(10), so the seed row
        ' below supplies every value.
        Try
            con.Open()
            Dim cmd As New SqlClient.SqlCommand _
                    ("
   CREATE TABLE [dbo].[VELTENIX_CONFIG](
	[ID] [numeric](18, 0) IDENTITY(1,1) NOT NULL,
	[Simplified_Inventory_View] [nchar](10) NULL,
    [Simplified_Client_View] [nchar](10) NULL,
	[Access_Gold_Inventory] [nchar](10) NULL,
	[Access_Gems_Inventory] [nchar](10) NULL,
	[Access_Diamond_Inventory] [nchar](10) NULL,
	[Access_Gold_Predefined_Price_Inventory] [nchar](10) NULL
) ON [PRIMARY]
", con)
            cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.6.3.0','20','15','Ok')"
            Call Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.6.3.0','20','15','Failure')"
            Call Create_DB_Version()
        End Try


        ' The IF NOT EXISTS guard makes this seed take effect once. On a later run the row with ID
        ' 1 already exists, the batch does nothing, and the step is still logged as Ok. The flags
        ' are padded to ten characters to match nchar(10): Simplified_Inventory_View starts at 0
        ' and the other five start at 1.
        Try
            con.Open()
            Dim cmd As New SqlClient.SqlCommand _
                    ("
        IF NOT EXISTS (SELECT 1 FROM [dbo].[VELTENIX_CONFIG] WHERE [ID] = 1)
        BEGIN
        SET IDENTITY_INSERT [dbo].[VELTENIX_CONFIG] ON 
INSERT [dbo].[VELTENIX_CONFIG] ([ID], [Simplified_Inventory_View],  [Simplified_Client_View], [Access_Gold_Inventory], [Access_Gems_Inventory], [Access_Diamond_Inventory], [Access_Gold_Predefined_Price_Inventory]) VALUES (CAST(1 AS Numeric(18, 0)), N'0         ', N'1         ', N'1         ', N'1         ', N'1         ', N'1         ')
SET IDENTITY_INSERT [dbo].[VELTENIX_CONFIG] OFF
END

", con)
            cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.6.3.0','20','16','Ok')"
            Call Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.6.3.0','20','16','Failure')"
            Call Create_DB_Version()
        End Try

        ' This last step, sub-id 17, adds an Instagram column to Clients. Like the other ALTER
        ' steps, it is logged as Failure when the column already exists.
        Try
            con.Open()
            Dim cmd As New SqlClient.SqlCommand _
                    ("
       Alter Table Clients
       Add Instagram nvarchar(250)
", con)
            cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.6.3.0','20','17','Ok')"
            Call Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.6.3.0','20','17','Failure')"
            Call Create_DB_Version()
        End Try


    End Sub


#End Region

End Class
