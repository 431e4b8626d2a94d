' Schema hotfixes 40 to 42 for the form's database: they add configuration flag columns and
' invoice text columns, create two diamond lookup tables and back-fill stone carat weights. Every
' method runs a fixed list of SQL statements one at a time on the shared con connection, opening
' it before and closing it after each statement. After each statement a row for HF_LOG is built in
' the shared sql_Statement field and Create_DB_Version is called to write it, marked Ok or Failure
' with the hotfix and sub ID. Within a method the steps run in code order, and each flag Update
' relies on the Alter before it.
Imports System.Data.SqlClient
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Drawing.Printing
Imports Newtonsoft.Json
Imports RestSharp
Imports Seagull.BarTender.Print


Partial Public Class Frm_LOGO
    Inherits Form


    ''' <summary>
    ''' Adds the new VELTENIX_CONFIG flags and Inventory invoice-text columns, then sets the new flags to
    ''' '1'. Each statement sits in its own Try, so one failure is logged and the remaining steps
    ''' still run.
    ''' </summary>
    Sub Execute_HF_40()

        'Creation of new column to save current table using try catch incase of second run of patch after successfully running once.

        Try
            ' Each Try is one step: open, run one statement, close, then log. Because con is
            ' closed before Create_DB_Version is called, the log call never starts while this step
            ' still holds con open.
            con.Open()
            ' The new Char(10) column is nullable with no default, and no later step in this
            ' method fills it, so rows already in VELTENIX_CONFIG keep NULL here. On a database
            ' that already has the column this Alter throws and the step logs Failure.
            Dim sql As New SqlCommand("
             Alter Table  VELTENIX_CONFIG
            Add Stock_Type995 Char(10)
 
                ", con)
            ' For an ALTER, ExecuteNonQuery returns -1 and the result is not read, so success is
            ' judged only by the absence of an exception.
            sql.ExecuteNonQuery()
            con.Close()

            ' Now is turned into ISO 8601 text with the invariant culture, which SQL Server reads
            ' as a date whatever the client's regional settings.
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.7.0.0','40','1','Ok')"

            ' The log row is handed over through sql_Statement, so it must be assigned before
            ' Create_DB_Version is called.
            Create_DB_Version()
        Catch
            ' Close does not throw on a connection that never opened, so this also covers a failed
            ' Open and leaves con closed for the next step.
            con.Close()
            ' Any exception inside the Try lands here, including one raised by the
            ' Create_DB_Version call on the Ok path. That case can leave an Ok attempt followed by
            ' a Failure row with the same HF_ID and sub ID. The Failure row uses the same
            ' timestamp format and version text as the Ok row, so only Status tells them apart.
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.7.0.0','40','1','Failure')"

            ' This call sits outside any Try, so an exception from it leaves Execute_HF_40 and
            ' every later step in the method is skipped.
            Create_DB_Version()
        End Try

        ' Sub IDs follow the order of the steps in code, 1 to 13, so this Alter is sub ID 2 and
        ' the Update that fills this column is sub ID 4.
        Try
            con.Open()
            Dim sql As New SqlCommand("
             Alter Table  VELTENIX_CONFIG
            Add Allow_Sales_Description_Update Char(10)
 
                ", con)
            sql.ExecuteNonQuery()
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.7.0.0','40','2','Ok')"

            Create_DB_Version()
        Catch
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.7.0.0','40','2','Failure')"

            Create_DB_Version()
        End Try
        ' Sub ID 3. Its column is filled by the Update logged as sub ID 5.
        Try
            con.Open()
            Dim sql As New SqlCommand("
             Alter Table  VELTENIX_CONFIG
            Add Allow_Refund_At_Return Char(10)
 
                ", con)
            sql.ExecuteNonQuery()
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.7.0.0','40','3','Ok')"

            Create_DB_Version()
        Catch
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.7.0.0','40','3','Failure')"

            Create_DB_Version()
        End Try


        ' The column was added without a default, so existing rows hold NULL until this runs. This
        ' has to follow the Alter above or it fails and is logged as Failure. Char(10) pads the
        ' '1' with nine spaces.
        Try
            con.Open()
            Dim sql As New SqlCommand("
            Update VELTENIX_CONFIG
            Set Allow_Sales_Description_Update = '1' where Allow_Sales_Description_Update is null
 
                ", con)
            ' On a second run no row is NULL, so the Update matches nothing and still logs Ok,
            ' since only an exception marks a step as Failure. SQL Server ignores trailing spaces
            ' when comparing char values, so code that tests this column against '1' still matches
            ' the padded value.
            sql.ExecuteNonQuery()
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.7.0.0','40','4','Ok')"

            Create_DB_Version()
        Catch
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.7.0.0','40','4','Failure')"

            Create_DB_Version()
        End Try


        Try
            con.Open()
            ' If step 3 logged Failure because Allow_Refund_At_Return already existed, this Update
            ' still runs and fills whatever NULLs remain. A row someone already set, for example
            ' to '0', is left alone.
            Dim sql As New SqlCommand("
            Update VELTENIX_CONFIG
            Set Allow_Refund_At_Return = '1' where Allow_Refund_At_Return is null
 
                ", con)
            sql.ExecuteNonQuery()
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.7.0.0','40','5','Ok')"

            Create_DB_Version()
        Catch
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.7.0.0','40','5','Failure')"

            Create_DB_Version()
        End Try


        ' nvarchar(50) holds up to 50 characters of invoice text. Existing items get NULL.
        Try
            ' The eight Inventory columns added from here on take sub IDs 6 to 13 in order. None
            ' of them is filled by this method, so every existing item keeps NULL in all eight
            ' until other code writes them.
            con.Open()
            Dim sql As New SqlCommand("
             Alter Table  Inventory
            Add Invoice_Text_Line1 nvarchar(50)
 
                ", con)
            sql.ExecuteNonQuery()
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.7.0.0','40','6','Ok')"

            Create_DB_Version()
        Catch
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.7.0.0','40','6','Failure')"

            Create_DB_Version()
        End Try

        Try
            con.Open()
            Dim sql As New SqlCommand("
             Alter Table  Inventory
            Add Invoice_Text_Line2 nvarchar(50)
 
                ", con)
            sql.ExecuteNonQuery()
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.7.0.0','40','7','Ok')"

            Create_DB_Version()
        Catch
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.7.0.0','40','7','Failure')"

            Create_DB_Version()
        End Try
        ' Line3 and Line4 follow as sub IDs 8 and 9. Each Alter stands alone, so a failure on one
        ' line column does not stop the next one from being added.
        Try
            con.Open()
            Dim sql As New SqlCommand("
             Alter Table  Inventory
            Add Invoice_Text_Line3 nvarchar(50)
 
                ", con)
            sql.ExecuteNonQuery()
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.7.0.0','40','8','Ok')"

            Create_DB_Version()
        Catch
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.7.0.0','40','8','Failure')"

            Create_DB_Version()
        End Try

        Try
            con.Open()
            Dim sql As New SqlCommand("
             Alter Table  Inventory
            Add Invoice_Text_Line4 nvarchar(50)
 
                ", con)
            sql.ExecuteNonQuery()
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.7.0.0','40','9','Ok')"

            Create_DB_Version()
        Catch
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.7.0.0','40','9','Failure')"

            Create_DB_Version()
        End Try

        ' The stock type and weight columns alternate: Stock_Type1 is sub ID 10, Weight1 is 11,
        ' Stock_Type2 is 12 and Weight2 is 13.
        Try
            con.Open()
            Dim sql As New SqlCommand("
             Alter Table  Inventory
            Add Invoice_Text_Stock_Type1 nvarchar(50)
 
                ", con)
            sql.ExecuteNonQuery()
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.7.0.0','40','10','Ok')"

            Create_DB_Version()
        Catch
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.7.0.0','40','10','Failure')"

            Create_DB_Version()
        End Try

        Try
            con.Open()
            Dim sql As New SqlCommand("
             Alter Table  Inventory
            Add Invoice_Text_Weight1 nvarchar(50)
 
                ", con)
            sql.ExecuteNonQuery()
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.7.0.0','40','11','Ok')"

            Create_DB_Version()
        Catch
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.7.0.0','40','11','Failure')"

            Create_DB_Version()
        End Try
        Try
            con.Open()
            Dim sql As New SqlCommand("
             Alter Table  Inventory
            Add Invoice_Text_Stock_Type2 nvarchar(50)
 
                ", con)
            sql.ExecuteNonQuery()
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.7.0.0','40','12','Ok')"

            Create_DB_Version()
        Catch
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.7.0.0','40','12','Failure')"

            Create_DB_Version()
        End Try
        Try
            con.Open()
            Dim sql As New SqlCommand("
             Alter Table  Inventory
            Add Invoice_Text_Weight2 nvarchar(50)
 
                ", con)
            sql.ExecuteNonQuery()
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.7.0.0','40','13','Ok')"

            Create_DB_Version()
        Catch
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.7.0.0','40','13','Failure')"

            Create_DB_Version()
        End Try


    End Sub

    ''' <summary>
    ''' Creates the diamond colour and clarity lookup tables and back-fills missing stone carat
    ''' weights. Each statement fails independently and is logged.
    ''' </summary>
    Sub Execute_HF_41()


        ' Sub IDs restart at 1 for hotfix 41, and HF_ID '41' keeps these rows apart from hotfix
        ' 40's in HF_LOG. The table is created empty, with a nullable colour name and an identity
        ' ID that starts at 1 and rises by 1, so the first two rows inserted get IDs 1 and 2. The
        ' statement declares no key or unique constraint, so the same colour name can be stored
        ' twice.
        Try
            con.Open()
            ' Fails if the table already exists, so a second run logs Failure here and leaves the
            ' existing table and its rows as they are.
            Dim sql As New SqlCommand("
         CREATE TABLE [dbo].[Setup_Diamond_Color](
	[Diamond_Color] [nvarchar](100) NULL,
	[ID] [numeric](18, 0) IDENTITY(1,1) NOT NULL
) ON [PRIMARY]
                ", con)
            sql.ExecuteNonQuery()
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.7.0.0','41','1','Ok')"

            Create_DB_Version()
        Catch
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.7.0.0','41','1','Failure')"

            Create_DB_Version()
        End Try

        ' Sub ID 2 creates the clarity table with the same shape as the colour table. It runs
        ' whether or not sub ID 1 succeeded, since the two tables do not depend on each other.
        Try
            con.Open()
            Dim sql As New SqlCommand("
         CREATE TABLE [dbo].[Setup_Diamond_Clarity](
	[Diamond_Clarity] [nvarchar](100) NULL,
	[ID] [numeric](18, 0) IDENTITY(1,1) NOT NULL
) ON [PRIMARY]
                ", con)
            sql.ExecuteNonQuery()
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.7.0.0','41','2','Ok')"

            Create_DB_Version()
        Catch
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.7.0.0','41','2','Failure')"

            Create_DB_Version()
        End Try


        Try
            con.Open()
            ' Fills MD_Carat only for Production stock that has none yet. It sums Carat over the
            ' non-deleted White Diamond, Colored Stone and Black Diamond lines of
            ' finished-to-stock orders whose Inventory_Ref_Number equals the item's Barcode. For
            ' example, lines of 0.25 and 0.10 give 0.35. With no matching lines SUM yields NULL,
            ' so the item stays null and is picked up again on a later run.
            Dim sql As New SqlCommand("
           Update Inventory
Set MD_Carat = (Select sum(Carat) from Production_Details PD, Production_Order PO Where PO.Ref_Number=PD.PO_ID 
and PD.Type in ('White Diamond', 'Colored Stone', 'Black Diamond') and PD.Delete_Flag='0' 
and PO.status='Finished - Stock' and PO.Inventory_Ref_Number=Inventory.Barcode
) 
Where Inventory_Type='Production'
and MD_Carat is null
                ", con)
            ' This method does not add MD_Carat, so the column must already exist on Inventory. If
            ' it does not, the statement throws and sub ID 3 logs Failure. Lines whose Carat is
            ' NULL add nothing to the sum. When several finished orders point at the same Barcode,
            ' the lines of all of them are summed together.
            sql.ExecuteNonQuery()
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.7.0.0','41','3','Ok')"

            Create_DB_Version()
        Catch
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.7.0.0','41','3','Failure')"

            Create_DB_Version()
        End Try

    End Sub
    ''' <summary>
    ''' Adds the Inventory_Adjustment_Configurable flag and sets it to '1' wherever it is still
    ''' NULL.
    ''' </summary>
    Sub Execute_HF_42()


        Try
            con.Open()
            Dim sql As New SqlCommand("
      Alter Table VELTENIX_Config
      Add Inventory_Adjustment_Configurable char(10)
                ", con)
            sql.ExecuteNonQuery()
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.7.0.0','42','3','Ok')"

            Create_DB_Version()
        Catch
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.7.0.0','42','3','Failure')"

            Create_DB_Version()
        End Try

        Try
            con.Open()
            ' Depends on the Alter above. If the column is missing this fails and is logged, and
            ' if it was already set only NULL rows change.
            Dim sql As New SqlCommand("
      Update VELTENIX_Config set  Inventory_Adjustment_Configurable ='1' where Inventory_Adjustment_Configurable is null
                ", con)
            sql.ExecuteNonQuery()
            con.Close()

            ' Sub ID 4 is written whether or not any row changed, since the affected-row count
            ' from ExecuteNonQuery is not checked.
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.7.0.0','42','4','Ok')"

            Create_DB_Version()
        Catch
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.7.0.0','42','4','Failure')"

            Create_DB_Version()
        End Try

    End Sub

End Class
