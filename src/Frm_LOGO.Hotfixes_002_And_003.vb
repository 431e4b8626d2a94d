' Applies two batches of schema changes through the shared connection con, one SQL statement per
' step. Execute_HF_2 adds flag and total columns to Suppliers, Production_Order and Order_Main and
' fills them. Execute_HF_3 adds Final_Weight and T_Overall_Selling and seeds them. Each step opens
' con, runs one command and closes con, then puts an HF_LOG insert into the shared field
' sql_Statement and calls Create_DB_Version. That row holds DB_Version, the batch number as HF_ID,
' the step number as HF_SUB_ID, and Ok or FAILURE. Each update step depends on the column adds
' before it, so step order within a method matters.
Imports System.Data.SqlClient
Imports System.Windows.Forms
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Imports ADGV
Imports System.Runtime.InteropServices.Marshal

Partial Public Class Frm_LOGO
    Inherits System.Windows.Forms.Form


#Region "HOT FIX 5.2.0 from Version 5.1.6"
    ''' <summary>
    ''' Applies the 5.2.0 schema changes as separate steps. Each step has its own Try, so a failed
    ''' step is logged as FAILURE under HF_ID 2 and the remaining steps still run.
    ''' </summary>
    Public Sub Execute_HF_2()

        ' Steps 1 and 2 touch Suppliers, steps 3 to 6 touch Production_Order and steps 7 to 10
        ' touch Order_Main. A Create_DB_Version call that throws inside a Catch is not caught
        ' here, so it ends the method and every later step is skipped.
        Try

            con.Open()
            ' char(10) is fixed width, so the '1' written in step 2 is stored as '1' plus nine
            ' spaces. SQL Server ignores trailing spaces in = comparisons, so a test such as = '1'
            ' still matches.
            Dim c_01 As SqlCommand = New SqlCommand("Alter table Suppliers Add Production_Loss_Benefit char(10)", con)
            c_01.ExecuteNonQuery()
            con.Close()


            ' The time is formatted with the invariant culture and a literal T, so a quarter past
            ' two in the afternoon is written as ...T14:15:00 whatever the machine's regional
            ' settings are.
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.2.0','2','1','Ok')"

            Create_DB_Version()
        Catch

            ' This runs when Open, the ALTER or the Ok logging throws. Adding a column that
            ' already exists fails, so a rerun writes FAILURE here, and one step can end up with
            ' both Ok and FAILURE rows across runs.
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.2.0','2','1','FAILURE')"

            Create_DB_Version()

        End Try

        Try

            con.Open()
            ' Runs after step 1 because the column must exist. Only null rows are filled, so a
            ' rerun keeps values already set.
            Dim c_02 As SqlCommand = New SqlCommand("Update Suppliers Set Production_Loss_Benefit ='1' where Production_Loss_Benefit is null ", con)
            c_02.ExecuteNonQuery()
            con.Close()


            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.2.0','2','2','Ok')"

            Create_DB_Version()
        Catch

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.2.0','2','2','FAILURE')"

            Create_DB_Version()

        End Try

        Try

            con.Open()
            ' numeric(18,2) keeps two decimals, so a value such as 12.345 written later is rounded
            ' to 12.35.
            Dim c_03 As SqlCommand = New SqlCommand("Alter table Production_Order add Total_Gold_995 numeric(18,2) ", con)
            c_03.ExecuteNonQuery()
            con.Close()


            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.2.0','2','3','Ok')"

            Create_DB_Version()
        Catch

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.2.0','2','3','FAILURE')"

            Create_DB_Version()

        End Try

        Try

            con.Open()
            Dim c_04 As SqlCommand = New SqlCommand("Alter table Production_Order add Total_Money numeric(18,2) ", con)
            c_04.ExecuteNonQuery()
            con.Close()


            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.2.0','2','4','Ok')"

            Create_DB_Version()
        Catch

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.2.0','2','4','FAILURE')"

            Create_DB_Version()

        End Try

        Try

            con.Open()
            ' Production_Order and Order_Main each get their own Split_Flag, so steps 6 and 10
            ' flag the two tables independently of each other.
            Dim c_05 As SqlCommand = New SqlCommand("Alter Table Production_Order add Split_Flag char(10) ", con)
            c_05.ExecuteNonQuery()
            con.Close()


            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.2.0','2','5','Ok')"

            Create_DB_Version()
        Catch

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.2.0','2','5','FAILURE')"

            Create_DB_Version()

        End Try

        Try

            con.Open()
            ' Needs steps 3 to 5 to have succeeded, because if any of the three columns is missing
            ' the whole update fails. A null Split_Flag marks a row that has not been filled yet.
            ' All three columns are set together, so a rerun skips rows filled before.
            Dim c_06 As SqlCommand = New SqlCommand("Update Production_Order set Split_Flag ='0', Total_Money=Total_Selling, Total_Gold_995='0' where Split_Flag is null ", con)
            ' Example: a row with Total_Selling 1500.00 and a null Split_Flag gets Total_Money
            ' 1500.00, Total_Gold_995 0.00 and Split_Flag '0'. A row whose Total_Selling is null
            ' gets a null Total_Money but is still flagged, so a rerun will not revisit it.
            c_06.ExecuteNonQuery()
            con.Close()


            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.2.0','2','6','Ok')"

            Create_DB_Version()
        Catch

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.2.0','2','6','FAILURE')"

            Create_DB_Version()

        End Try

        Try

            con.Open()
            ' Order_Main gets the same three columns as Production_Order, with the same types,
            ' added one per step as sub IDs 7 to 9.
            Dim c_07 As SqlCommand = New SqlCommand("Alter Table Order_Main add Split_Flag char(10) ", con)
            c_07.ExecuteNonQuery()
            con.Close()


            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.2.0','2','7','Ok')"

            Create_DB_Version()
        Catch

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.2.0','2','7','FAILURE')"

            Create_DB_Version()

        End Try
        Try

            con.Open()
            Dim c_08 As SqlCommand = New SqlCommand("Alter table Order_Main add Total_Gold_995 numeric(18,2) ", con)
            c_08.ExecuteNonQuery()
            con.Close()


            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.2.0','2','8','Ok')"

            Create_DB_Version()
        Catch

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.2.0','2','8','FAILURE')"

            Create_DB_Version()

        End Try
        Try

            con.Open()
            Dim c_09 As SqlCommand = New SqlCommand("Alter table Order_Main add Total_Money numeric(18,2) ", con)
            c_09.ExecuteNonQuery()
            con.Close()


            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.2.0','2','9','Ok')"

            Create_DB_Version()
        Catch

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.2.0','2','9','FAILURE')"

            Create_DB_Version()

        End Try
        Try

            con.Open()
            ' Mirrors the Production_Order fill on Order_Main, copying Total into Total_Money. It
            ' depends on steps 7 to 9.
            Dim c_10 As SqlCommand = New SqlCommand("Update Order_Main Set Split_Flag ='0', Total_Money=Total, Total_Gold_995='0' where Split_Flag is null", con)
            ' Example: Total 920.50 gives Total_Money 920.50. A null Total leaves Total_Money
            ' null, while Split_Flag still becomes '0'.
            c_10.ExecuteNonQuery()
            con.Close()


            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.2.0','2','10','Ok')"

            Create_DB_Version()
        Catch

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.2.0','2','10','FAILURE')"

            Create_DB_Version()

        End Try

    End Sub

#End Region

#Region "HOT FIX 5.2.0.1 from Version 5.2.0"

    Public Sub Execute_HF_3()


        Try

            con.Open()
            Dim c_01 As SqlCommand = New SqlCommand("Alter table Production_Order Add Final_Weight numeric(18,2) ", con)
            c_01.ExecuteNonQuery()
            con.Close()


            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.2.0.1','3','1','Ok')"

            Create_DB_Version()
        Catch

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.2.0.1','3','1','FAILURE')"

            Create_DB_Version()

        End Try

        Try

            con.Open()
            ' Fills only null rows, so existing weights survive a rerun.
            Dim c_02 As SqlCommand = New SqlCommand("Update Production_Order Set Final_Weight ='0' where final_Weight is null ", con)
            ' '0' is a string here. SQL Server converts it implicitly to the numeric value 0.00
            ' for Final_Weight.
            c_02.ExecuteNonQuery()
            con.Close()


            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.2.0.1','3','2','Ok')"

            Create_DB_Version()
        Catch

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.2.0.1','3','2','FAILURE')"

            Create_DB_Version()

        End Try

        Try

            con.Open()
            ' The new column starts null on every existing row, which is what lets step 4 pick
            ' those rows out to copy cost into them.
            Dim c_03 As SqlCommand = New SqlCommand("Alter Table Inventory add T_Overall_Selling numeric(18,2) ", con)
            c_03.ExecuteNonQuery()
            con.Close()


            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.2.0.1','3','3','Ok')"

            Create_DB_Version()
        Catch

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.2.0.1','3','3','FAILURE')"

            Create_DB_Version()

        End Try

        Try

            con.Open()
            ' Seeds selling with cost, so 800.00 cost gives 800.00 selling. Rows with a null cost
            ' keep a null T_Overall_Selling. Only rows with a null T_Overall_Selling are seeded, so
            ' a rerun keeps selling values already set.
            Dim c_04 As SqlCommand = New SqlCommand("Update  Inventory set T_Overall_Selling = T_Overall_Cost where t_Overall_Cost is not null and T_Overall_Selling is null ", con)
            c_04.ExecuteNonQuery()
            con.Close()


            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.2.0.1','3','4','Ok')"

            Create_DB_Version()
        Catch

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','5.2.0.1','3','4','FAILURE')"
            ' This is the last step of Execute_HF_3, so a FAILURE row written here is the final
            ' HF_LOG entry the method produces.
            Create_DB_Version()

        End Try
    End Sub
#End Region


End Class
