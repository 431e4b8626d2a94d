' Applies database schema hotfixes 49 through 53 to SQL Server. Each Execute_HF_ method runs a
' fixed series of independent steps that add config columns, change or add Product columns, or
' create appraisal and remodel tables. Every step opens the shared connection con, runs one
' statement, closes con, assigns an HF_LOG insert to the shared sql_Statement field and then calls
' Create_DB_Version, in that order. A failing step is caught and gets Status 'Failure' instead of
' 'Ok', and the method goes on, so later steps run whether or not earlier ones succeeded. Each
' column added to VELTENIX_Config is followed by an update that fills its nulls.
Imports System.Data.SqlClient

Partial Public Class Frm_LOGO
    Inherits System.Windows.Forms.Form

    Public Sub Execute_HF_49()
        'Production
        Try
            ' con is shared by every step and must be closed on entry, because SqlConnection.Open
            ' throws InvalidOperationException when the connection is already open; each step
            ' closes it again on both paths for that reason.
            con.Open()
            ' ALTER TABLE ADD fails if the column already exists, so a second run of this hotfix
            ' lands in the catch and logs 'Failure' for this step, leaving the table as it was.
            Dim cmd As New SqlCommand("
               Alter Table VELTENIX_Config
               add Inventory_Transfer_Auto_Approval char(10)
                ", con)
            ' The affected-row count returned here is discarded; success is judged only by whether
            ' an exception is thrown.
            cmd.ExecuteNonQuery()
            con.Close()
            ' The timestamp uses the invariant culture, so separators and calendar do not follow
            ' the machine's regional settings. 'T' is not a format specifier and is copied
            ' literally, so a time of 14:05:09 renders as the day's yyyy-MM-dd followed by
            ' T14:05:09. All values are concatenated as quoted literals, so even HF_ID and
            ' HF_SUB_ID are sent as text.
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.2.0','49','1','Ok')"
            ' sql_Statement has to be assigned before this call, because the call takes no
            ' arguments and the log row just built is reachable only through that shared field.
            Create_DB_Version()
        Catch ex As Exception
            ' If Open or ExecuteNonQuery threw, the connection may still be open; closing it here
            ' keeps the next step's Open from throwing, and Close has no effect when con is
            ' already closed.
            con.Close()
            ' Same row as the success path except that Status is 'Failure'; the exception and its
            ' message are not recorded.
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.2.0','49','1','Failure')"
            Create_DB_Version()
        End Try


        ' Runs even when the column add above failed; if the column is missing, this update throws
        ' and logs sub ID 2 as 'Failure'.
        Try
            con.Open()
            ' SQL Server converts the numeric 0 to the char(10) column, where it is stored as '0'
            ' padded with nine trailing spaces. Only rows still null change, so rows that already
            ' hold a value keep it.
            Dim cmd As New SqlCommand("
               Update VELTENIX_Config
               Set Inventory_Transfer_Auto_Approval = 0 Where Inventory_Transfer_Auto_Approval is null
                ", con)
            cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.2.0','49','2','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.2.0','49','2','Failure')"
            Create_DB_Version()
        End Try



        ' CREATE TABLE fails when Appraisal_Main already exists, which logs sub ID 4 as 'Failure'
        ' and leaves the existing table and its rows untouched.
        Try
            con.Open()
            ' No primary key, foreign key or default is declared. ID is the only NOT NULL column,
            ' and IDENTITY(1,1) numbers rows 1, 2, 3 in insert order. Weight_Gold and Price keep
            ' two decimals, so 12.345 is stored as 12.35.
            Dim cmd As New SqlCommand("
               CREATE TABLE [dbo].[Appraisal_Main](
	[ID] [numeric](18, 0) IDENTITY(1,1) NOT NULL,
	[Entry_Date] [datetime] NULL,
    [Last_Modified] [datetime] NULL,
	[Modified_By] [nvarchar](50) NULL,
	[C_ID] [numeric](18, 0) NULL,
	[Description] [nvarchar](500) NULL,
	[Appraisal_Details] [nvarchar](1000) NULL,
	[Appraisal_Remarks] [nvarchar](500) NULL,
	[Weight_Gold] [numeric](18, 2) NULL,
    [Price] [numeric](18, 2) NULL,
	[Image_DB] [image] NULL,
	[Delete_Flag] [nchar](10) NULL,
	[Delete_Date] [datetime] NULL,
	[Delete_User] [nvarchar](50) NULL
) ON [PRIMARY]
                ", con)
            cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.2.0','49','4','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.2.0','49','4','Failure')"
            Create_DB_Version()
        End Try

        ' Runs and is logged on its own whether or not Appraisal_Main was created, since nothing
        ' in this statement refers to that table.
        Try
            con.Open()
            ' A_ID is a plain nullable numeric with no declared constraint, so the database does
            ' not check it against any Appraisal_Main row. Approximate_Weight is nchar(10) text
            ' rather than a number, unlike Weight_Gold in Appraisal_Main.
            Dim cmd As New SqlCommand("
             
CREATE TABLE [dbo].[Appraisal_Details](
	[ID] [numeric](18, 0) IDENTITY(1,1) NOT NULL,
	[A_ID] [numeric](18, 0) NULL,
	[Entry_Date] [datetime] NULL,
	[Modified_By] [nvarchar](50) NULL,
	[Carat] [nvarchar](50) NULL,
	[Cut] [nvarchar](50) NULL,
	[Clarity] [nvarchar](50) NULL,
	[Color] [nvarchar](50) NULL,
	[Stones] [nvarchar](50) NULL,
	[Stone_Type] [nvarchar](50) NULL,
	[Dimensions] [nvarchar](50) NULL,
	[Certificate_Number] [nvarchar](50) NULL,
	[Approximate_Weight] [nchar](10) NULL,
	[Delete_Flag] [nchar](10) NULL,
	[Delete_Date] [datetime] NULL,
	[Delete_User] [nvarchar](50) NULL
) ON [PRIMARY]
                ", con)
            cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.2.0','49','5','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.2.0','49','5','Failure')"
            Create_DB_Version()
        End Try


        ' Appraisal_Feature follows the same add-then-fill pair as sub IDs 1 and 2, logged here as
        ' sub IDs 6 and 7.
        Try
            con.Open()
            Dim cmd As New SqlCommand("
               Alter Table VELTENIX_Config
               add Appraisal_Feature char(10)
                ", con)
            cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.2.0','49','6','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.2.0','49','6','Failure')"
            Create_DB_Version()
        End Try

        Try
            con.Open()
            ' As in the earlier fill, the numeric 0 becomes the space-padded char value '0'.
            Dim cmd As New SqlCommand("
               Update VELTENIX_Config
               Set Appraisal_Feature = 0 Where Appraisal_Feature is null
                ", con)
            cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.2.0','49','7','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.2.0','49','7','Failure')"
            Create_DB_Version()
        End Try
    End Sub

    Public Sub Execute_HF_50()
        'Production
        Try
            con.Open()
            ' ALTER COLUMN changes Description's type to nvarchar(1000); if any stored value is
            ' longer than that, the statement fails and is logged as 'Failure' and the column
            ' keeps its old type.
            Dim cmd As New SqlCommand("
               Alter Table Product
               Alter Column Description nvarchar(1000)
                ", con)
            cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.3.0','50','1','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.3.0','50','1','Failure')"
            Create_DB_Version()
        End Try

        ' Serial_Number has no null-fill step, so existing Product rows keep null in it.
        Try
            con.Open()
            Dim cmd As New SqlCommand("
               Alter Table Product
             Add Serial_Number nvarchar(50)
                ", con)
            cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.3.0','50','2','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.3.0','50','2','Failure')"
            Create_DB_Version()
        End Try

        Try
            con.Open()
            ' Remodel_Details repeats the stone columns of Appraisal_Details, Carat through
            ' Approximate_Weight, and adds weight, cost and selling price as numeric(18,2). RM_ID,
            ' like A_ID, carries no declared constraint.
            Dim cmd As New SqlCommand("
            
CREATE TABLE [dbo].[Remodel_Details](
	[ID] [numeric](18, 0) IDENTITY(1, 1) Not NULL,
	[Entry_Date] [datetime] NULL,
	[Modified_By] [nvarchar](50) NULL,
	[Last_Modified] [datetime] NULL,
	[Delete_Flag] [nchar](10) NULL,
	[Delete_Date] [datetime] NULL,
	[Delete_User] [nvarchar](50) NULL,
	[RM_ID] [numeric](18, 0) NULL,
	[Type] [nvarchar](50) NULL,
	[Source] [nvarchar](50) NULL,
	[Stock_Type] [nvarchar](50) NULL,
	[Weight] [numeric](18, 2) NULL,
	[Cost_Price] [numeric](18, 2) NULL,
	[Selling_Price] [numeric](18, 2) NULL,
	[Import_Flag] [nchar](10) NULL,
	[Import_From] [nchar](10) NULL,
	[Service_Type] [nvarchar](50) NULL,
	[Service_Description] [nvarchar](500) NULL,
	[Carat] [nvarchar](50) NULL,
	[Cut] [nvarchar](50) NULL,
	[Clarity] [nvarchar](50) NULL,
	[Color] [nvarchar](50) NULL,
	[Stones] [nvarchar](50) NULL,
	[Stone_Type] [nvarchar](50) NULL,
	[Dimensions] [nvarchar](50) NULL,
	[Certificate_Number] [nvarchar](50) NULL,
	[Approximate_Weight] [nchar](10) NULL
) ON [PRIMARY]
                ", con)
            cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.3.0','50','3','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.3.0','50','3','Failure')"
            Create_DB_Version()
        End Try

        ' Print_RV_A4 is added here and filled by the next step, which uses the quoted literal '0'
        ' rather than a number.
        Try
            con.Open()
            Dim cmd As New SqlCommand("
        
 Alter table VELTENIX_Config
Add Print_RV_A4 char(10)
", con)
            cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.3.0','50','4','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.3.0','50','4','Failure')"
            Create_DB_Version()
        End Try

        Try
            con.Open()
            Dim cmd As New SqlCommand("
        
 Update VELTENIX_Config
Set Print_RV_A4 ='0' where Print_RV_A4 is null
", con)
            cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.3.0','50','5','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.3.0','50','5','Failure')"
            Create_DB_Version()
        End Try
    End Sub

    ''' <summary>
    ''' Runs HF 51: adds Bill_Repair_Per_Item to VELTENIX_Config and Bill_Flag to Product_Details, each
    ''' followed by a fill of '0' where the value is still null.
    ''' </summary>
    Public Sub Execute_HF_51()
        'Production
        Try
            ' The fill in the next step depends on this column. If this add fails because the
            ' column already exists, the fill still runs and sets only rows that remain null.
            con.Open()
            Dim cmd As New SqlCommand("
               Alter Table VELTENIX_Config
               Add Bill_Repair_Per_Item char(10)
                ", con)
            cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.3.0','51','1','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.3.0','51','1','Failure')"
            Create_DB_Version()
        End Try
        Try
            con.Open()
            Dim cmd As New SqlCommand("
              Update VELTENIX_Config
               Set Bill_Repair_Per_Item ='0' where Bill_Repair_Per_Item is null
                ", con)
            cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.3.0','51','2','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.3.0','51','2','Failure')"
            Create_DB_Version()
        End Try
        ' A newly added nullable column starts as null in every existing row, so on a first run
        ' the fill in the next step sets Bill_Flag to '0' in every Product_Details row.
        Try
            con.Open()
            Dim cmd As New SqlCommand("
               Alter Table Product_Details
               Add Bill_Flag char(10)
                ", con)
            cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.3.0','51','3','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.3.0','51','3','Failure')"
            Create_DB_Version()
        End Try
        Try
            con.Open()
            Dim cmd As New SqlCommand("
              Update Product_Details
               Set Bill_Flag ='0' where Bill_Flag is Null
                ", con)
            cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.3.0','51','4','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.3.0','51','4','Failure')"
            Create_DB_Version()
        End Try
    End Sub
    ''' <summary>
    ''' Adds one Inventory column and creates a two-column table, logged as sub IDs 1 and 2 under
    ''' HF_ID '52'. Skip_Weight_Calculations gets no null fill, so existing Inventory rows keep null
    ''' in it.
    ''' </summary>
    Public Sub Execute_HF_52()
        'Production
        Try
            con.Open()
            Dim cmd As New SqlCommand("
               Alter Table Inventory
               Add Skip_Weight_Calculations char(10)
                ", con)
            cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.3.0','52','1','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.3.0','52','1','Failure')"
            Create_DB_Version()
        End Try

        Try
            con.Open()
            ' Setup_Appraisal_Remarks holds only an identity ID and a remarks text of up to 500
            ' characters, the same width as Appraisal_Remarks in Appraisal_Main.
            Dim cmd As New SqlCommand("
             CREATE TABLE [dbo].[Setup_Appraisal_Remarks](
	[ID] [numeric](18, 0) IDENTITY(1,1) NOT NULL,
	[Appraisal_Remarks] [nvarchar](500) NULL
) ON [PRIMARY]
                ", con)
            cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.3.0','52','2','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.3.0','52','2','Failure')"
            Create_DB_Version()
        End Try
    End Sub
    ''' <summary>
    ''' Runs HF 53: adds the Customer_360 flag to VELTENIX_Config, then sets it to '0' where it is null.
    ''' </summary>
    Public Sub Execute_HF_53()
        'Production
        Try
            con.Open()
            Dim cmd As New SqlCommand("
               Alter Table VELTENIX_Config
               Add Customer_360 char(10)
                ", con)
            cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.3.0','53','1','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.3.0','53','1','Failure')"
            Create_DB_Version()
        End Try

        ' Depends on the column from the previous step; against a database without Customer_360
        ' this update throws and logs sub ID 2 as 'Failure'.
        Try
            con.Open()
            Dim cmd As New SqlCommand("
             Update VELTENIX_Config
               Set Customer_360 ='0' where Customer_360 is null
                ", con)
            cmd.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.3.0','53','2','Ok')"
            Create_DB_Version()
        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.8.3.0','53','2','Failure')"
            Create_DB_Version()
        End Try
    End Sub

End Class
