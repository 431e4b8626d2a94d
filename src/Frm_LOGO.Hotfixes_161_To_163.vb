' Applies hotfixes 161, 162 and 163 to the SQL Server database behind the shared connection con,
' running one DDL or DML statement per step. Every step opens con, runs its command and closes
' con. It then puts an HF_LOG insert, carrying HF_ID, HF_SUB_ID and either Ok or Failure, into
' sql_Statement and calls Create_DB_Version, so con is closed again before the next step opens it.
' Columns are added before the UPDATE that fills them. Each O_ID counter table is created before
' it is seeded from the highest existing TO_ID. The steps share no transaction, so work finished
' by earlier steps stays in place when a later step fails.
Imports System.Data.OleDb
Imports System.IO.File
Imports System.Drawing.Printing
Imports System.Data
Imports System.Data.SqlClient

Partial Public Class Frm_LOGO
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs each schema step in its own Try block. A failed step logs Failure and execution moves
    ''' on, so one error never stops the later steps. Entries from this routine are written with
    ''' HF_ID 161.
    ''' </summary>
    Sub Execute_HF_161()
        ' When WholeSales_RV already exists, for instance when this hotfix runs a second time, the
        ' ALTER throws. Control then lands in the Catch, and sub step 1 is logged as Failure even
        ' though the column is present.
        Try
            ' Open throws if con is already open, and that throw also lands in this step's Catch.
            con.Open()
            Dim cmd8 As New SqlCommand _
            ("
     
            Alter Table VELTENIX_Config
            Add WholeSales_RV char(10)
                      ", con)
            ' For DDL, ExecuteNonQuery returns -1 and the result is ignored. Only an exception
            ' decides whether the Ok row or the Failure row is written.
            cmd8.ExecuteNonQuery()
            con.Close()
            ' The log row is built into sql_Statement before Create_DB_Version is called. Now goes
            ' into the text in ISO 8601 format with the invariant culture.
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values (" &
                                    "'" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','" & "6.0.0.5" & "','" & "161" & "','" & "1" & "','" & "Ok" &
                                    "')"
            Create_DB_Version()
        Catch
            ' Closing here keeps the next step's con.Open from throwing, because an SqlConnection
            ' that is already open cannot be opened again.
            con.Close()
            ' The Failure row carries the same HF_ID and HF_SUB_ID as the Ok row. Each run of each
            ' step therefore leaves exactly one log row with that pair, whichever way the step
            ' ends.
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values (" &
                                  "'" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','" & "6.0.0.5" & "','" & "161" & "','" & "1" & "','" & "Failure" &
                                  "')"
            Create_DB_Version()
            ' Exit Try leaves a block that is already at its end, so control moves to the next
            ' step just as it would without it.
            Exit Try
        End Try
        Try
            con.Open()
            ' char(10) pads stored values to ten characters. The '0' written here comes back to
            ' client code as '0' followed by nine spaces unless it is trimmed, while SQL
            ' comparisons such as = '0' ignore the trailing spaces.
            Dim cmd8 As New SqlCommand _
            ("
     
           Update VELTENIX_Config
            Set WholeSales_RV ='0' where WholeSales_RV is Null
                      ", con)
            ' This still runs if the ALTER above failed because the column already existed. The IS
            ' NULL filter means only rows without a value get '0', so repeating the step changes
            ' nothing.
            cmd8.ExecuteNonQuery()
            con.Close()
            ' Sub step 2 is logged as Ok even when no row was NULL, because the count of updated
            ' rows is never checked.
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values (" &
                                    "'" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','" & "6.0.0.5" & "','" & "161" & "','" & "2" & "','" & "Ok" &
                                    "')"
            Create_DB_Version()
        Catch
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values (" &
                                  "'" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','" & "6.0.0.5" & "','" & "161" & "','" & "2" & "','" & "Failure" &
                                  "')"
            Create_DB_Version()
            Exit Try
        End Try
        ' This table only holds an identity counter. Dummy_Field exists so that a row can be
        ' inserted.
        Try
            ' A rerun fails here because the table already exists, and sub step 3 is logged as
            ' Failure. The MAX query and the seed insert below still run.
            con.Open()
            Dim cmd8 As New SqlCommand _
            ("
        
 CREATE TABLE [dbo].[Transfer_Branch_Log_O_ID](
 [ID] [numeric](18, 0) IDENTITY(1, 1) Not NULL,   
[Dummy_Field] [char](10) NULL
   
) ON [PRIMARY]
", con)
            ' ID is declared NOT NULL with IDENTITY(1, 1), so without an explicit seed the first
            ' generated ID would be 1.
            cmd8.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values (" &
                                    "'" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','" & "6.0.0.5" & "','" & "161" & "','" & "3" & "','" & "Ok" &
                                    "')"
            Create_DB_Version()
        Catch
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values (" &
                                 "'" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','" & "6.0.0.5" & "','" & "161" & "','" & "3" & "','" & "Failure" &
                                 "')"
            Create_DB_Version()
            Exit Try
        End Try

        ' Holds the seed ID as text because it is spliced straight into the INSERT statement.
        Dim tr_trans As String

        ' This Try writes no HF_LOG row. Its only job is to set tr_trans, and the insert that
        ' follows logs the outcome as sub step 4.
        Try
            ' This reads the transfer table after Transfer_Branch_Log_O_ID has been created, so
            ' the seed insert that follows has a table to go into.
            sql = " Select Max(TO_ID) FROM Transfer_Branch_Log "
            ' cmd and adp are not declared in this method, so these lines replace whatever shared
            ' command and adapter they held before.
            cmd = New SqlCommand(sql, con)
            adp = New SqlDataAdapter(cmd)
            Dim dt As DataTable = New DataTable
            con.Open()
            ' ExecuteNonQuery runs the SELECT once and discards its rows. Fill then runs it again
            ' and loads the single MAX row into dt.
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
            con.Close()
            ' The value is read back through the grid DG_TEMP rather than from dt. Item(0, 0) is
            ' column 0, row 0, and if the grid holds no such cell the read throws and the Catch
            ' uses 101.
            DG_TEMP.DataSource = dt
            ' When Transfer_Branch_Log has no rows, Max returns NULL, the conversion throws and
            ' the catch falls back to 101. Otherwise the next ID is the highest TO_ID plus one,
            ' for example 250 gives 251.
            tr_trans = CInt(DG_TEMP.Item(0, 0).Value.ToString()) + 1
        Catch
            ' 101 is used whenever anything in the Try throws. That covers an empty table, a
            ' missing Transfer_Branch_Log table and a failed Open.
            tr_trans = "101"
            con.Close()
        End Try
        Try

            ' tr_trans is already set at this point, because both branches of the Try above assign
            ' it.
            con.Open()
            ' IDENTITY_INSERT lets an explicit ID go into the identity column. SQL Server then
            ' carries on numbering after the highest inserted value, so a seed of 251 makes the
            ' next generated ID 252 and new numbers follow on from existing transfers.
            Dim cmd8 As New SqlCommand _
            ("
SET IDENTITY_INSERT Transfer_Branch_Log_O_ID ON
      INSERT INTO Transfer_Branch_Log_O_ID (ID,Dummy_Field) VALUES ( '" & (tr_trans) & "',N' ')
      SET IDENTITY_INSERT Transfer_Branch_Log_O_ID OFF
                   ", con)
            ' The ID is sent as quoted text such as '251', and SQL Server converts it to the
            ' numeric ID column. ON, INSERT and OFF go in one batch on one connection because
            ' IDENTITY_INSERT is a per-session setting.
            cmd8.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values (" &
                                   "'" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','" & "6.0.0.5" & "','" & "161" & "','" & "4" & "','" & "Ok" &
                                   "')"
            Create_DB_Version()
        Catch
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values (" &
                                 "'" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','" & "6.0.0.5" & "','" & "161" & "','" & "4" & "','" & "Failure" &
                                 "')"
            Create_DB_Version()
            Exit Try
        End Try
        Try
            ' Setup_Origin is created with no rows. Its Delete_Flag, Delete_User and Delete_Date
            ' columns have the same shape as those of Setup_Location, which is created later.
            con.Open()
            Dim cmd8 As New SqlCommand _
            ("
CREATE TABLE [dbo].[Setup_Origin](
	[ID] [numeric](18, 0) IDENTITY(1,1) NOT NULL,
	[Origin] [nvarchar](50) NULL,
	[Delete_Flag] [char](10) NULL,
	[Delete_User] [nvarchar](50) NULL,
	[Delete_Date] [datetime] NULL
) ON [PRIMARY]                   ", con)
            ' A rerun fails on the existing table and is logged as Failure for sub step 5. The
            ' existing table and its rows are left untouched.
            cmd8.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values (" &
                                   "'" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','" & "6.0.0.5" & "','" & "161" & "','" & "5" & "','" & "Ok" &
                                   "')"
            Create_DB_Version()
        Catch
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values (" &
                                 "'" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','" & "6.0.0.5" & "','" & "161" & "','" & "5" & "','" & "Failure" &
                                 "')"
            Create_DB_Version()
            Exit Try
        End Try
        Try
            con.Open()
            ' Adding both columns in one ALTER means they either both appear or neither does.
            Dim cmd8 As New SqlCommand _
            ("
                Alter table Inventory
                Add Origin nvarchar(50),
                Location nvarchar(50)
            ", con)
            ' This step runs sixth but logs HF_SUB_ID 9. Sub IDs label steps and do not follow run
            ' order, and 6, 14, 7 and 8 are logged by the last four steps.
            cmd8.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values (" &
                                   "'" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','" & "6.0.0.5" & "','" & "161" & "','" & "9" & "','" & "Ok" &
                                   "')"
            Create_DB_Version()
        Catch
            ' If Origin already exists, the whole ALTER fails and Location is not added either,
            ' even when it is missing.
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values (" &
                                 "'" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','" & "6.0.0.5" & "','" & "161" & "','" & "9" & "','" & "Failure" &
                                 "')"
            Create_DB_Version()
            Exit Try
        End Try
        Try
            con.Open()
            Dim cmd8 As New SqlCommand _
            ("
                Alter table Purchase_Order_Details
                Add Origin nvarchar(50),
                Location nvarchar(50)
            ", con)
            ' Purchase_Order_Details gets the same two columns as Inventory. Only Inventory is
            ' back-filled below, so existing rows here keep NULL in Origin and Location.
            cmd8.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values (" &
                                   "'" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','" & "6.0.0.5" & "','" & "161" & "','" & "10" & "','" & "Ok" &
                                   "')"
            Create_DB_Version()
        Catch
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values (" &
                                 "'" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','" & "6.0.0.5" & "','" & "161" & "','" & "10" & "','" & "Failure" &
                                 "')"
            Create_DB_Version()
            Exit Try
        End Try
        Try
            con.Open()
            Dim cmd8 As New SqlCommand _
            ("
                Alter table Z_Barcode
                Add Origin nvarchar(50),
                Location nvarchar(50)
            ", con)
            ' Z_Barcode also gets Origin and Location without a back-fill, so its existing rows
            ' keep NULL in both columns.
            cmd8.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values (" &
                                   "'" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','" & "6.0.0.5" & "','" & "161" & "','" & "11" & "','" & "Ok" &
                                   "')"
            Create_DB_Version()
        Catch
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values (" &
                                 "'" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','" & "6.0.0.5" & "','" & "161" & "','" & "11" & "','" & "Failure" &
                                 "')"
            Create_DB_Version()
            Exit Try
        End Try
        Try
            con.Open()
            ' Only Origin is tested because both columns are added in one statement, so on
            ' existing rows they are NULL together.
            Dim cmd8 As New SqlCommand _
            ("
                update Inventory
                Set Origin ='',
                Location='' where Origin is null
            ", con)
            ' A row whose Origin is NULL ends with Origin '' and Location ''. A row that already
            ' has an Origin is left as it is, including its Location.
            cmd8.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values (" &
                                   "'" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','" & "6.0.0.5" & "','" & "161" & "','" & "12" & "','" & "Ok" &
                                   "')"
            Create_DB_Version()
        Catch
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values (" &
                                 "'" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','" & "6.0.0.5" & "','" & "161" & "','" & "12" & "','" & "Failure" &
                                 "')"
            Create_DB_Version()
            Exit Try
        End Try
        Try
            con.Open()
            ' Setup_Location has the same shape as Setup_Origin, with Location in place of Origin.
            ' A rerun fails on the existing table and logs Failure for sub step 13.
            Dim cmd8 As New SqlCommand _
            ("
CREATE TABLE [dbo].[Setup_Location](
	[ID] [numeric](18, 0) IDENTITY(1,1) NOT NULL,
	[Location] [nvarchar](50) NULL,
	[Delete_Flag] [char](10) NULL,
	[Delete_User] [nvarchar](50) NULL,
	[Delete_Date] [datetime] NULL
) ON [PRIMARY]                   ", con)
            cmd8.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values (" &
                                   "'" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','" & "6.0.0.5" & "','" & "161" & "','" & "13" & "','" & "Ok" &
                                   "')"
            Create_DB_Version()
        Catch
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values (" &
                                 "'" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','" & "6.0.0.5" & "','" & "161" & "','" & "13" & "','" & "Failure" &
                                 "')"
            Create_DB_Version()
            Exit Try
        End Try
        Try
            con.Open()
            Dim cmd8 As New SqlCommand _
            ("
            Alter Table VELTENIX_Config
            Add Gems_Maintenance_Automatic_Rapnet char(10)
            ", con)
            ' Gems_Maintenance_Automatic_Rapnet is char(10) like WholeSales_RV, so the '0' written
            ' in the next step is also padded to ten characters.
            cmd8.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values (" &
                                   "'" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','" & "6.0.0.5" & "','" & "161" & "','" & "6" & "','" & "Ok" &
                                   "')"
            Create_DB_Version()
        Catch
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values (" &
                                 "'" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','" & "6.0.0.5" & "','" & "161" & "','" & "6" & "','" & "Failure" &
                                 "')"
            Create_DB_Version()
            Exit Try
        End Try
        Try
            con.Open()
            ' This step depends on the column added just above. If that ALTER failed because the
            ' column was missing for another reason, this UPDATE fails too and sub step 14 is
            ' logged as Failure.
            Dim cmd8 As New SqlCommand _
            ("
            Update VELTENIX_Config
            Set Gems_Maintenance_Automatic_Rapnet ='0' where Gems_Maintenance_Automatic_Rapnet is Null
            ", con)
            cmd8.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values (" &
                                   "'" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','" & "6.0.0.5" & "','" & "161" & "','" & "14" & "','" & "Ok" &
                                   "')"
            Create_DB_Version()
        Catch
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values (" &
                                 "'" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','" & "6.0.0.5" & "','" & "161" & "','" & "14" & "','" & "Failure" &
                                 "')"
            Create_DB_Version()
            Exit Try
        End Try
        'Setup_Category
        Try
            con.Open()
            Dim cmd8 As New SqlCommand _
            ("
            Alter Table Setup_Category
            Add Group_Name Nvarchar(50)
            ", con)
            ' Group_Name is nvarchar(50) and starts as NULL on every existing Setup_Category row
            ' until the next step runs.
            cmd8.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values (" &
                                   "'" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','" & "6.0.0.5" & "','" & "161" & "','" & "7" & "','" & "Ok" &
                                   "')"
            Create_DB_Version()
        Catch
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values (" &
                                 "'" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','" & "6.0.0.5" & "','" & "161" & "','" & "7" & "','" & "Failure" &
                                 "')"
            Create_DB_Version()
            Exit Try
        End Try
        'Setup_Category
        Try
            con.Open()
            Dim cmd8 As New SqlCommand _
            ("
            Update Setup_Category
            Set Group_Name ='' where Group_Name is Null
            ", con)
            ' Existing categories end with an empty Group_Name instead of NULL, and a category
            ' that already has a group name keeps it.
            cmd8.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values (" &
                                   "'" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','" & "6.0.0.5" & "','" & "161" & "','" & "8" & "','" & "Ok" &
                                   "')"
            Create_DB_Version()
        Catch
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values (" &
                                 "'" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','" & "6.0.0.5" & "','" & "161" & "','" & "8" & "','" & "Failure" &
                                 "')"
            Create_DB_Version()
            Exit Try
        End Try
    End Sub

    ''' <summary>
    ''' Creates the gem transfer ID counter table and seeds it. Entries are written with HF_ID 162.
    ''' </summary>
    Sub Execute_HF_162()
        ' Holds the next gem transfer ID as text for splicing into the seed INSERT. Both branches
        ' of the Try below assign it, so it always has a value before the insert runs.
        Dim tr_trans As String
        Try
            ' A rerun fails here because Transfer_Branch_Log_Gems_O_ID already exists, and sub
            ' step 1 is logged as Failure. The MAX query and the insert below still run.
            con.Open()
            Dim cmd8 As New SqlCommand _
            ("
        
 CREATE TABLE [dbo].[Transfer_Branch_Log_Gems_O_ID](
 [ID] [numeric](18, 0) IDENTITY(1, 1) Not NULL,   
[Dummy_Field] [char](10) NULL
   
) ON [PRIMARY]
", con)
            cmd8.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values (" &
                     "'" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','" & "6.0.0.5" & "','" & "162" & "','" & "1" & "','" & "Ok" &
                     "')"
            Create_DB_Version()
        Catch
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values (" &
                         "'" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','" & "6.0.0.5" & "','" & "162" & "','" & "1" & "','" & "Failure" &
                         "')"
            Create_DB_Version()
            Exit Try
        End Try
        Try
            ' Same seeding as in Execute_HF_161, but for gem transfers. An empty
            ' Transfer_Branch_Log_Gems also falls back to 101.
            sql = " Select Max(TO_ID) FROM Transfer_Branch_Log_Gems "
            cmd = New SqlCommand(sql, con)
            adp = New SqlDataAdapter(cmd)
            Dim dt As DataTable = New DataTable
            con.Open()
            ' ExecuteNonQuery runs the SELECT and discards it, and Fill runs it again to load the
            ' single MAX row.
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
            con.Close()
            DG_TEMP.DataSource = dt
            ' For example, a highest gem TO_ID of 40 gives CInt 40, so tr_trans becomes "41". A
            ' NULL MAX turns into an empty string here, CInt throws, and the Catch uses 101.
            tr_trans = CInt(DG_TEMP.Item(0, 0).Value.ToString()) + 1
        Catch
            tr_trans = "101"
            con.Close()
        End Try
        ' If the table creation above failed, this insert still runs against whatever table exists
        ' under that name.
        Try

            con.Open()
            ' Seeding Transfer_Branch_Log_Gems_O_ID with an explicit ID makes later generated IDs
            ' continue from the highest gem transfer number.
            Dim cmd8 As New SqlCommand _
            ("
SET IDENTITY_INSERT Transfer_Branch_Log_Gems_O_ID ON
      INSERT INTO Transfer_Branch_Log_Gems_O_ID (ID,Dummy_Field) VALUES ( '" & (tr_trans) & "',N' ')
      SET IDENTITY_INSERT Transfer_Branch_Log_Gems_O_ID OFF
                   ", con)
            ' This counter table and Transfer_Branch_Log_O_ID are seeded from separate logs, so
            ' the numbers they hand out do not depend on each other.
            cmd8.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values (" &
                               "'" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','" & "6.0.0.5" & "','" & "162" & "','" & "2" & "','" & "Ok" &
                               "')"
            Create_DB_Version()
        Catch
            ' An insert failure, for instance when the table does not exist, is logged as Failure
            ' for HF_ID 162 sub step 2.
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values (" &
                             "'" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','" & "6.0.0.5" & "','" & "162" & "','" & "2" & "','" & "Failure" &
                             "')"
            Create_DB_Version()
            Exit Try
        End Try
    End Sub
    '20210927 nvarchar max for Service notes Service Item Details
    Sub Execute_HF_163()
        ' Widens Service_Notes to nvarchar(max), which removes its fixed length limit while
        ' keeping the text already stored.
        Try
            con.Open()
            Dim cmd8 As New SqlCommand _
            ("
      Alter table Z_Item_Details_Sheet
      Alter Column Service_Notes nvarchar(max)
", con)
            cmd8.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values (" &
                   "'" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','" & "6.0.0.5" & "','" & "163" & "','" & "1" & "','" & "Ok" &
                   "')"
            Create_DB_Version()
        Catch
            con.Close()
            ' A failure leaves Service_Notes at its earlier type, and the Failure row records that
            ' the step did not complete.
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values (" &
                         "'" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','" & "6.0.0.5" & "','" & "163" & "','" & "1" & "','" & "Failure" &
                         "')"
            Create_DB_Version()
            Exit Try
        End Try
    End Sub
End Class
