Imports System.Data.SqlClient
Imports CrystalDecisions.CrystalReports.Engine
Imports Microsoft.VisualBasic



Imports Seagull.BarTender.Print
Imports System.Data.OleDb
Imports AForge.Video
Imports AForge.Video.DirectShow


Partial Public Class Frm_LOGO
    Inherits System.Windows.Forms.Form



    ''' <summary>
    ''' Adds Dynamic_Print_Layouts to VELTENIX_CONFIG, then sets it to '1' where it is null. If the
    ''' column already exists, the ALTER throws and sub 1 is logged as Failure, but sub 2 still
    ''' runs. Because sub 2 only touches null rows, running this Sub twice does not overwrite values
    ''' already set.
    ''' </summary>
    Sub Execute_HF_94()

        Try


            ' Each step opens and closes con itself, and its Catch closes it too, so the next
            ' step's Open never meets a connection left open.
            con.Open()
            Dim cmd_color As New SqlCommand("
            Alter Table VELTENIX_CONFIG
            Add Dynamic_Print_Layouts char(10)
                ", con)
            cmd_color.ExecuteNonQuery()
            con.Close()

            ' Create_DB_Version takes no arguments, so the log row's SQL is placed in
            ' sql_Statement just before every call. Now is joined as ISO 8601 text with the
            ' invariant culture.
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.0.0','94','1','Ok')"
            ' The Ok row is built only after ExecuteNonQuery and Close return without an
            ' exception. Any exception before this point skips it, and the Catch writes Failure
            ' instead.
            Create_DB_Version()

        Catch Ex As Exception
            ' Close on an SqlConnection that is already closed does not throw, so this line works
            ' whether the failure came from Open or from ExecuteNonQuery.
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.0.0','94','1','Failure')"
            Create_DB_Version()
        End Try

        Try
            con.Open()
            ' This update is a separate command from the ALTER because SQL Server compiles a whole
            ' batch before running it, and a column added in the same batch would not resolve
            ' here. Rows that existed when the column was added hold null and get filled. In
            ' char(10), '1' is stored padded with nine trailing spaces.
            Dim cmd_color As New SqlCommand("
           Update VELTENIX_CONFIG
            set Dynamic_Print_Layouts = '1' where Dynamic_Print_Layouts is null
                ", con)
            cmd_color.ExecuteNonQuery()
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.0.0','94','2','Ok')"
            Create_DB_Version()

        Catch Ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.0.0','94','2','Failure')"
            Create_DB_Version()
        End Try
    End Sub

    ''' <summary>
    ''' Adds Transaction_Type to Production_Transactions and then turns its nulls into the empty
    ''' string. The column is added without a default, so only rows present when sub 2 runs get ''.
    ''' Rows inserted later without a value still hold null.
    ''' </summary>
    Sub Execute_HF_95()

        Try


            con.Open()
            Dim cmd_color As New SqlCommand("
            Alter Table Production_Transactions
            Add  Transaction_Type nvarchar(50)
                ", con)
            cmd_color.ExecuteNonQuery()
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.0.0','95','1','Ok')"
            Create_DB_Version()

        Catch Ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.0.0','95','1','Failure')"
            Create_DB_Version()
        End Try

        Try
            con.Open()
            Dim cmd_color As New SqlCommand("
           Update Production_Transactions
            set Transaction_Type = '' where Transaction_Type is null
                ", con)
            cmd_color.ExecuteNonQuery()
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.0.0','95','2','Ok')"
            Create_DB_Version()

        Catch Ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.0.0','95','2','Failure')"
            Create_DB_Version()
        End Try
    End Sub

    ''' <summary>
    ''' Same two-step shape as hotfix 94, for Group_Stones_Label_Certificate_By_Type_Only, except
    ''' that existing null rows are filled with '0' instead of '1'.
    ''' </summary>
    Sub Execute_HF_96()

        Try


            con.Open()
            Dim cmd_color As New SqlCommand("
            Alter Table VELTENIX_CONFIG
            Add  Group_Stones_Label_Certificate_By_Type_Only char(10)
                ", con)
            cmd_color.ExecuteNonQuery()
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.0.0','96','1','Ok')"
            Create_DB_Version()

        Catch Ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.0.0','96','1','Failure')"
            Create_DB_Version()
        End Try

        Try
            con.Open()
            Dim cmd_color As New SqlCommand("
           Update VELTENIX_CONFIG
            set Group_Stones_Label_Certificate_By_Type_Only = '0' where Group_Stones_Label_Certificate_By_Type_Only is null
                ", con)
            cmd_color.ExecuteNonQuery()
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.0.0','96','2','Ok')"
            Create_DB_Version()

        Catch Ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.0.0','96','2','Failure')"
            Create_DB_Version()
        End Try
    End Sub

    ''' <summary>
    ''' Three independent steps: add TAX_Control_At_Sales_Order, fill its nulls with '0', then widen
    ''' Z_Receipt_Manager.Address.
    ''' </summary>
    Sub Execute_HF_97()


        Try


            con.Open()
            Dim cmd_color As New SqlCommand("
            Alter Table VELTENIX_CONFIG
            Add  TAX_Control_At_Sales_Order char(10)
                ", con)
            cmd_color.ExecuteNonQuery()
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.0.0','97','1','Ok')"
            Create_DB_Version()

        Catch Ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.0.0','97','1','Failure')"
            Create_DB_Version()
        End Try

        Try
            con.Open()
            Dim cmd_color As New SqlCommand("
           Update VELTENIX_CONFIG
            set TAX_Control_At_Sales_Order = '0' where TAX_Control_At_Sales_Order is null
                ", con)
            cmd_color.ExecuteNonQuery()
            con.Close()

            ' This step runs second but logs HF_SUB_ID '3', and the Address change after it logs
            ' '2', so hotfix 97's log rows come out numbered 1, 3, 2 in run order.
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.0.0','97','3','Ok')"
            Create_DB_Version()

        Catch Ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.0.0','97','3','Failure')"
            Create_DB_Version()
        End Try


        Try


            con.Open()
            ' Widening to nvarchar(max) keeps the Address text already stored; only the column's
            ' length limit changes.
            Dim cmd_color As New SqlCommand("
          Alter Table Z_Receipt_Manager
          Alter Column Address nvarchar(max)
                ", con)
            cmd_color.ExecuteNonQuery()
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.0.0','97','2','Ok')"
            Create_DB_Version()

        Catch Ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.0.0','97','2','Failure')"
            Create_DB_Version()
        End Try
    End Sub


    ''' <summary>
    ''' All four Z_Inventory column changes are sent as one batch and share a single log row with
    ''' sub ID 1.
    ''' </summary>
    Sub Execute_HF_98()

        Try


            con.Open()
            Dim cmd_color As New SqlCommand("
            Alter Table Z_Inventory
            Alter Column Image nvarchar(max);
             Alter Table Z_Inventory
            Alter Column Description nvarchar(max);
  Alter Table Z_Inventory
            Alter Column Details nvarchar(max);
  Alter Table Z_Inventory
            Alter Column Specs nvarchar(max);

                ", con)
            ' ExecuteNonQuery throws if any statement in the batch raises an error, and the whole
            ' batch is then logged as Failure. No transaction wraps the statements, so those that
            ' ran before the error stay applied. A Failure row can therefore mean some columns
            ' were already widened.
            cmd_color.ExecuteNonQuery()
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.0.0','98','1','Ok')"
            Create_DB_Version()

        Catch Ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.0.0','98','1','Failure')"
            Create_DB_Version()
        End Try
    End Sub


    ''' <summary>
    ''' Widens seven Z_Item_Details_Sheet columns in one batch (sub 1), then creates
    ''' Z_Certificate_Details (sub 2). The two steps are independent, so the table is still created
    ''' if a column change fails.
    ''' </summary>
    Sub Execute_HF_99()

        Try


            con.Open()
            Dim cmd_color As New SqlCommand("
            Alter Table Z_Item_Details_Sheet
            Alter Column Description nvarchar(max);
            Alter Table Z_Item_Details_Sheet
            Alter Column Appraisal_Details nvarchar(max);
            Alter Table Z_Item_Details_Sheet
            Alter Column Remarks nvarchar(max);
            Alter Table Z_Item_Details_Sheet
            Alter Column External_URL nvarchar(max);
            Alter Table Z_Item_Details_Sheet
            Alter Column Service_Type nvarchar(max);
            Alter Table Z_Item_Details_Sheet
            Alter Column Stones_Specs nvarchar(max);
            Alter Table Z_Item_Details_Sheet
            Alter Column Service_Notes nvarchar(max);
            

                ", con)
            ' As in hotfix 98, an error in any of the seven statements logs one Failure row for
            ' sub 1, and the ALTERs that already ran stay applied.
            cmd_color.ExecuteNonQuery()
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.0.0','99','1','Ok')"
            Create_DB_Version()

        Catch Ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.0.0','99','1','Failure')"
            Create_DB_Version()
        End Try

        Try


            con.Open()
            ' CREATE TABLE fails if Z_Certificate_Details already exists, so a rerun logs sub 2 as
            ' Failure and leaves the existing table as it is. Every column is nullable and no key
            ' is declared, so duplicate Counter values are accepted. Carat is numeric(18, 2), so a
            ' value of 1.234 is stored as 1.23.
            Dim cmd_color As New SqlCommand("
           CREATE TABLE [dbo].[Z_Certificate_Details](
	[Counter] [nvarchar](50) NULL,
	[Carat] [numeric](18, 2) NULL,
	[Cut] [nvarchar](50) NULL,
	[Clarity] [nvarchar](50) NULL,
	[Color] [nvarchar](50) NULL,
	[Stones] [nvarchar](50) NULL,
	[Stone_Type] [nvarchar](50) NULL,
	[Dimensions] [nvarchar](50) NULL,
	[Certificate_Number] [nvarchar](150) NULL
) ON [PRIMARY]


                ", con)
            cmd_color.ExecuteNonQuery()
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.0.0','99','2','Ok')"
            Create_DB_Version()

        Catch Ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.10.0.0','99','2','Failure')"
            Create_DB_Version()
        End Try
    End Sub


End Class
