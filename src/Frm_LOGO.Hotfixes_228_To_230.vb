' Applies database hotfixes 228 to 230 over the shared con connection. Each one adds a single
' column and then, in a second command, fills that column's NULLs with a default. Every step
' records an HF_LOG row by setting the shared sql_Statement field and then calling
' Create_DB_Version. HF_SUB_ID is 1 for the Alter and 2 for the Update, and all rows log under
' database version 6.1.6.3. The Alter has to come first, because the Update names the new column.
Imports System.Data.SqlClient

Partial Public Class Frm_LOGO
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Two independent steps: sub-step 1 adds the column and sub-step 2 fills its default. Each
    ''' step logs its own Ok or FAILURE row under HF_ID 228.
    ''' </summary>
    Public Sub Execute_HF_228()
        Try
            con.Open()
            ' Add_Table_Column names the SqlCommand in both steps, including the Update step,
            ' since each is declared inside its own Try block.
            Dim Add_Table_Column As New SqlCommand(" 
            Alter Table VELTENIX_CONFIG
            Add Add_Warehouse_On_Common_Forms char(10)
                ", con)
            Add_Table_Column.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.6.3','228','1','Ok')"
            Create_DB_Version()
        Catch
            ' Unlike hotfixes 221 to 226, this Catch has no exception variable. The FAILURE row
            ' differs from the Ok row only in Status, so the SQL error text is not logged.
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.6.3','228','1','FAILURE')"
            Create_DB_Version()
        End Try
        ' This is a separate Try, so the default is still applied when the ALTER fails, for
        ' example because the column already exists on a rerun.
        Try
            con.Open()
            ' The UPDATE must run as its own command after the ALTER. SQL Server rejects a batch
            ' that names a column added earlier in the same batch.
            Dim Add_Table_Column As New SqlCommand(" 
            Update VELTENIX_CONFIG
            Set Add_Warehouse_On_Common_Forms = '0' 
                where Add_Warehouse_On_Common_Forms is Null
                ", con)
            ' The Alter gives the column no default, so only rows that are NULL at this moment
            ' receive '0'. Rows inserted later get whatever the inserting code writes.
            Add_Table_Column.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.6.3','228','2','Ok')"
            Create_DB_Version()
        Catch
            ' Sub-step 2 fails if Add_Warehouse_On_Common_Forms does not exist, for example when
            ' sub-step 1 failed for a reason other than the column already being there.
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.6.3','228','2','FAILURE')"
            Create_DB_Version()
        End Try
    End Sub
    ''' <summary>
    ''' This follows the same two-step pattern as Execute_HF_228, but the default here is '1'.
    ''' </summary>
    Public Sub Execute_HF_229()
        Try
            con.Open()
            ' Website_Sell_To_Source_Warehouse is char(10) like Add_Warehouse_On_Common_Forms, so
            ' its flag values are padded to ten characters.
            Dim Add_Table_Column As New SqlCommand(" 
            Alter Table VELTENIX_CONFIG
            Add Website_Sell_To_Source_Warehouse char(10)
                ", con)
            Add_Table_Column.ExecuteNonQuery()
            con.Close()
            ' The Ok row is built only after con.Close, so a failure while closing also ends in
            ' the FAILURE branch.
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.6.3','229','1','Ok')"
            Create_DB_Version()
        Catch
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.6.3','229','1','FAILURE')"
            Create_DB_Version()
        End Try
        Try
            con.Open()
            Dim Add_Table_Column As New SqlCommand(" 
            Update VELTENIX_CONFIG
            Set Website_Sell_To_Source_Warehouse = '1' 
                where Website_Sell_To_Source_Warehouse is Null
                ", con)
            ' NULL rows here become '1', not '0' as in HF 228, so existing configurations start
            ' with this setting at '1'.
            Add_Table_Column.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.6.3','229','2','Ok')"
            Create_DB_Version()
        Catch
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.6.3','229','2','FAILURE')"
            Create_DB_Version()
        End Try
    End Sub
    ''' <summary>
    ''' This follows the same pattern, on Setup_Crystal_Reports instead.
    ''' </summary>
    Public Sub Execute_HF_230()
        Try
            con.Open()
            ' Polish_Report is nvarchar(500), so it holds a report name of up to 500 characters.
            Dim Add_Table_Column As New SqlCommand(" 
            Alter Table Setup_Crystal_Reports
            Add Polish_Report nvarchar(500)
                ", con)
            Add_Table_Column.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.6.3','230','1','Ok')"
            Create_DB_Version()
        Catch
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.6.3','230','1','FAILURE')"
            Create_DB_Version()
        End Try
        Try
            con.Open()
            Dim Add_Table_Column As New SqlCommand(" 
            Update Setup_Crystal_Reports
            Set Polish_Report = 'CR_Polish_Report.rpt'
                where Polish_Report is Null
                ", con)
            ' Each NULL Polish_Report is set to CR_Polish_Report.rpt. Rows that already name
            ' another report file keep their value.
            Add_Table_Column.ExecuteNonQuery()
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.6.3','230','2','Ok')"
            Create_DB_Version()
        Catch
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.6.3','230','2','FAILURE')"
            Create_DB_Version()
        End Try
    End Sub
End Class
