' Schema and data upgrade steps for the database, written as part of the login form so they share
' its connection con, the cmd and adp objects and the sql and sql_Statement string fields.
' Execute_HF_218 goes through purchase-order inventory rows and adds balancing stone and service
' detail rows, so each row's detail totals reach its header totals T_Total_Diamonds_Stones and
' T_Other7. Execute_HF_219 and Execute_HF_220 are ordered lists of separate steps. Each step opens
' con, runs one ALTER, UPDATE or CREATE, and closes con. It then puts an HF_LOG insert into
' sql_Statement with the hotfix number, the step number and an Ok or failure status, and calls
' Create_DB_Version. Every step has its own Try, so a failing step is logged and the steps after
' it still run.
Imports System.Data.SqlClient
Imports Seagull.BarTender.Print
Imports System.Web
Imports RestSharp
Imports CrystalDecisions.Shared
Imports System.Drawing.Printing
Imports DevExpress.XtraBars
Imports DevExpress.Data.Filtering
Imports Microsoft.VisualBasic
Imports System.Web.UI
Imports FaceSDK.NET
Imports Newtonsoft.Json
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Web.UI.WebControls
Imports System.Drawing
Imports System.ComponentModel
Imports Microsoft.Reporting.WinForms
Imports System.Data.OleDb
Imports System.Threading.Thread
Imports System.Windows.Forms.DataVisualization.Charting
Imports DevExpress.XtraBars.Alerter
Imports System.Drawing.Imaging
Imports System.Globalization.CultureInfo
Imports System.Drawing.Drawing2D
Imports Microsoft.Web.WebView2.WinForms
Imports Microsoft.Web.WebView2.Core

Partial Public Class Frm_LOGO
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reconciles each matching inventory row against its detail rows. A row gets new stone or
    ''' service detail rows only when its header total is larger than what its existing details
    ''' already account for. Any exception ends the whole pass. Rows handled before the failure keep
    ''' the rows inserted for them, and the outer Catch only makes sure con is closed.
    ''' </summary>
    Public Sub Execute_HF_218()

        Try
            ' Only rows that are not deleted, are of the two purchase-order types, and have a
            ' nonzero stone total or T_Other7 total are loaded. A NULL total fails the <> test, so
            ' a row with both totals NULL is never selected.
            sql = "select ID,Barcode,Warehouse,Inv_ST_MID,T_Total_Diamonds_Stones,T_Other7 from Inventory 
where Inventory_Type in ('Diamond PO','Gold PO') and delete_Flag='0'
and (T_Total_Diamonds_Stones <>'0' or T_Other7 <>'0')
"
            cmd = New SqlClient.SqlCommand(sql, con)
            adp = New SqlDataAdapter(cmd)
            Dim sql_InvID As String
            Dim Sql_Inv As String
            Dim sql_ST_MID As String
            Dim Total_Diamonds_Stones As String
            Dim Total_Other7 As String
            Dim Final_Value_ST_Remaining As String
            Dim Final_Value_SV_Remaining As String
            Dim DT As New DataTable
            ' All candidate rows are read into DT and con is closed before the loop. The later
            ' per-row statements reuse the same shared con and cmd objects one at a time.
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(DT)
            con.Close()
            ' The guard on Rows.Count is needed because the loop below only tests its exit
            ' condition at the bottom. If the table were empty, i would start at 0 and never equal
            ' the count, so the loop would not end.
            If DT.Rows.Count > 0 Then
                Dim i As Integer = 0
                Do
                    sql_ST_MID = DT.Rows(i)("Inv_ST_MID").ToString
                    Sql_Inv = DT.Rows(i)("ID").ToString
                    sql_InvID = DT.Rows(i)("Barcode").ToString
                    Total_Diamonds_Stones = DT.Rows(i)("T_Total_Diamonds_Stones").ToString
                    Total_Other7 = DT.Rows(i)("T_Other7").ToString

                    ' A master ID of "0" or empty means the row has no stone master yet, so none
                    ' of its details can exist. The full header totals therefore become the
                    ' remaining amounts.
                    If sql_ST_MID = "0" Or sql_ST_MID = "" Then
                        ' Inserts a placeholder master row and reads its new identity value with
                        ' SCOPE_IDENTITY in the same batch. That value then links the inventory
                        ' row to the new master.
                        sql = "Insert into Inventory_Stone_main (Dummy) values('')  ; SELECT SCOPE_IDENTITY()"
                        cmd = New SqlClient.SqlCommand(sql, con)
                        con.Open()
                        sql_ST_MID = cmd.ExecuteScalar
                        con.Close()
                        ' Writes the new master ID back to Inventory. The detail rows inserted
                        ' further down for this row are linked to that master.
                        sql = "Update Inventory set  Inv_ST_MID=@Inv_ST_MID where id =@ID "
                        cmd = New SqlClient.SqlCommand(sql, con)
                        cmd.Parameters.Add("@Inv_ST_MID", SqlDbType.NVarChar).Value = sql_ST_MID
                        cmd.Parameters.Add("@ID", SqlDbType.NVarChar).Value = Sql_Inv
                        con.Open()
                        cmd.ExecuteNonQuery()
                        con.Close()

                        Final_Value_ST_Remaining = Total_Diamonds_Stones
                        Final_Value_SV_Remaining = Total_Other7
                    Else

                        ' Adds up the cost of the row's live stone details, counting only details
                        ' whose Carat is not empty and not NULL. ISNULL turns the first column
                        ' into 0 when no details match, and the comparison below reads only that
                        ' first column.
                        sql = "  Select ISNULL(Sum(Total_Cost),0),Sum(Total_Selling),
            SUM(CASE WHEN isnumeric(Carat) <> 0 Then CAST(Carat As float) Else 0 End),
        SUM(CASE WHEN isnumeric(Stones) <> 0 Then CAST(Stones As float) Else 0 End)
                            From Inventory_Stone_Details
                            Where Delete_Flag ='0' and Inv_ST_MID =@Inv_ST_MID and Carat <>''
                    and Carat is not null
"
                        cmd = New SqlClient.SqlCommand(sql, con)
                        cmd.Parameters.Add("@Inv_ST_MID", SqlDbType.NVarChar).Value = sql_ST_MID
                        adp = New SqlDataAdapter(cmd)
                        Dim r_Item As New DataTable
                        con.Open()
                        adp.SelectCommand.ExecuteNonQuery()
                        adp.Fill(r_Item)
                        con.Close()
                        Try
                            ' Example: a stone total of 1500 with existing detail cost of 1200.4
                            ' gives Math.Round(299.6) = 300 as the remaining amount. An existing
                            ' cost of 1600 is not below 1500, so the remaining amount is "0" and
                            ' no stone row is added.
                            If r_Item.Rows(0).ItemArray(0) < CDbl(Total_Diamonds_Stones) Then
                                Final_Value_ST_Remaining = Math.Round(CDbl(Total_Diamonds_Stones) - CDbl(r_Item.Rows(0).ItemArray(0)))
                            Else
                                Final_Value_ST_Remaining = "0"
                            End If
                        Catch

                            Final_Value_ST_Remaining = "0"
                        End Try
                        ' Adds up service detail cost for this master. Only live details count,
                        ' and only those that are not gold-flagged and whose S_ID matches a row in
                        ' Suppliers.
                        sql = " Select  Sum(Total_Cost) as [Total_Cost],Sum(Total_Selling) as [Total_Selling]
 From Inventory_Service_Details ID, Suppliers S  
where Inv_ST_MID =@Inv_ST_MID 
and ID.Delete_Flag='0' and (Gold_Flag is null or Gold_Flag='0')
and ID.S_ID=S.ID
"
                        cmd = New SqlClient.SqlCommand(sql, con)
                        cmd.Parameters.Add("@Inv_ST_MID", SqlDbType.NVarChar).Value = sql_ST_MID
                        adp = New SqlDataAdapter(cmd)
                        Dim r_Item_Service As New DataTable
                        con.Open()
                        adp.SelectCommand.ExecuteNonQuery()
                        adp.Fill(r_Item_Service)
                        con.Close()

                        Try
                            ' Uses the same rule as the stone branch but against T_Other7. The
                            ' shortfall is rounded to a whole number, and no shortfall or any
                            ' exception gives "0".
                            If r_Item_Service.Rows(0).ItemArray(0) < CDbl(Total_Other7) Then
                                Final_Value_SV_Remaining = Math.Round(CDbl(Total_Other7) - CDbl(r_Item_Service.Rows(0).ItemArray(0)))
                            Else
                                Final_Value_SV_Remaining = "0"
                            End If
                        Catch

                            Final_Value_SV_Remaining = "0"
                        End Try
                    End If

                    ' Empty results are turned into "0" so that the CDbl checks below get a number
                    ' to convert.
                    If Final_Value_ST_Remaining = "" Then Final_Value_ST_Remaining = "0"
                    If Final_Value_SV_Remaining = "" Then Final_Value_SV_Remaining = "0"

                    ' Adds one balancing stone row with zero carats and stones, type Other, and
                    ' Modified_By 'HF BULK'. Purchase_Carat, Total_Cost, Selling_Carat and
                    ' Total_Selling are all set to the remaining amount, so the row's cost and
                    ' selling fill exactly the shortfall.
                    If CDbl(Final_Value_ST_Remaining) <> 0 Then
                        sql = "  Insert into  Inventory_Stone_Details (Inv_ST_MID, Entry_Date, Modified_By, Barcode, Description,Carat, Cut, Clarity, Color, Stones, Stone_Type,
Purchase_Carat, Total_Cost, 
                  Selling_Carat, Total_Selling, Approximate_Weight,
            Import_Flag, Import_Barcode, Delete_Flag,Dimensions,Certificate_Number,Sell_Stone_Per_Piece)
values (@Inv_ST_MID, @Entry_Date, 'HF BULK', @Barcode, 'Stones','0', 
'', '', 
                '', '0', 'Other', 
                @Remaining, @Remaining, @Remaining, @Remaining, 
                '1','0', '0','0','','','0'
                        )
"
                        cmd = New SqlClient.SqlCommand(sql, con)
                        cmd.Parameters.Add("@Inv_ST_MID", SqlDbType.NVarChar).Value = sql_ST_MID
                        ' The timestamp is formatted as yyyy-MM-ddTHH:mm:ss with the invariant
                        ' culture, so the text stays the same whatever culture the machine uses.
                        ' The same format is used for every Entry_Date in this file.
                        cmd.Parameters.Add("@Entry_Date", SqlDbType.NVarChar).Value = Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture)
                        cmd.Parameters.Add("@Barcode", SqlDbType.NVarChar).Value = sql_InvID
                        cmd.Parameters.Add("@Remaining", SqlDbType.NVarChar).Value = Final_Value_ST_Remaining
                        con.Open()
                        cmd.ExecuteNonQuery()
                        con.Close()

                    End If

                    ' Adds one balancing service row of type Other with supplier 0 and zero
                    ' stones. Its Total_Cost and Total_Selling are both the remaining service
                    ' amount.
                    If CDbl(Final_Value_SV_Remaining) <> 0 Then
                        sql = " Insert into  Inventory_Service_Details (Inv_ST_MID, Entry_Date, Modified_By,
            Barcode, Description,
            Service_Type,S_ID,Stones,Price_Per_Stone,Total_Cost,Total_Selling,Notes, Delete_Flag,Add_Cost_Supplier )
                               Values (@Inv_ST_MID, @Entry_Date, @Modified_By,
            @Barcode, @Description,
            @Service_Type,@S_ID,@Stones,@Price_Per_Stone,@Total_Cost,@Total_Selling,@Notes, @Delete_Flag,@Add_Cost_Supplier )

                           "

                        con.Open()
                        cmd = New SqlClient.SqlCommand(sql, con)

                        cmd.Parameters.Add("@Inv_ST_MID", SqlDbType.NVarChar).Value = sql_ST_MID
                        cmd.Parameters.Add("@Entry_Date", SqlDbType.NVarChar).Value = Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture)
                        ' Unlike the stone insert, the service row records the user name currently
                        ' in the login form's T_USER box.
                        cmd.Parameters.Add("@Modified_By", SqlDbType.NVarChar).Value = Frm_Login.T_USER.Text
                        cmd.Parameters.Add("@Barcode", SqlDbType.NVarChar).Value = sql_InvID
                        cmd.Parameters.Add("@Description", SqlDbType.NVarChar).Value = "Services"
                        cmd.Parameters.Add("@Service_Type", SqlDbType.NVarChar).Value = "Other"
                        cmd.Parameters.Add("@S_ID", SqlDbType.NVarChar).Value = "0"
                        cmd.Parameters.Add("@Stones", SqlDbType.NVarChar).Value = "0"
                        cmd.Parameters.Add("@Price_Per_Stone", SqlDbType.NVarChar).Value = "0"
                        cmd.Parameters.Add("@Total_Cost", SqlDbType.NVarChar).Value = Final_Value_SV_Remaining
                        cmd.Parameters.Add("@Total_Selling", SqlDbType.NVarChar).Value = Final_Value_SV_Remaining
                        cmd.Parameters.Add("@Notes", SqlDbType.NVarChar).Value = ""
                        cmd.Parameters.Add("@Delete_Flag", SqlDbType.NVarChar).Value = "0"
                        cmd.Parameters.Add("@Add_Cost_Supplier", SqlDbType.NVarChar).Value = "0"
                        cmd.ExecuteNonQuery()
                        con.Close()

                    End If

                    ' Moves to the next inventory row. The loop ends after the last index,
                    ' Rows.Count - 1, has been handled.
                    i = i + 1
                Loop Until i = DT.Rows.Count

            End If
        Catch ex As Exception
            ' The connection may already be closed, or may have failed to open, when the exception
            ' happens. Close is wrapped so that an error while closing cannot escape the method.
            Try
                con.Close()
            Catch

            End Try

        End Try
    End Sub
    ''' <summary>
    ''' Adds gold-ounce pricing columns to order, order-return and gold-purchase details, and
    ''' T_Other6 and T_Other7 to purchase-order details and inventory. Twelve steps run in order,
    ''' logged as sub IDs 1 to 12 under hotfix 219. Each UPDATE comes after the ALTER that adds its
    ''' columns.
    ''' </summary>
    Public Sub Execute_HF_219()

        Try
            con.Open()
            Dim cmd As New SqlClient.SqlCommand(" 
            Alter Table Order_Details
            Add Fixed_Ounce_Price numeric(18,2), Gold_Value_Delta numeric(18,2)
                ", con)
            cmd.ExecuteNonQuery()
            con.Close()

            ' On success, sql_Statement is set to the HF_LOG insert for this step before
            ' Create_DB_Version is called. The catch below sets the same insert with a failure
            ' status instead.
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.6.0','219','1','Ok')"
            Create_DB_Version()

        Catch ex As Exception
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.6.0','219','1','FAILURE')"
            Create_DB_Version()
        End Try
        ' Copies the current Gold_Ounce into the new Fixed_Ounce_Price column and sets
        ' Gold_Value_Delta to 0. The condition on Fixed_Ounce_Price IS NULL means a second run
        ' does not overwrite prices that were already fixed.
        Try
            con.Open()
            Dim cmd As New SqlClient.SqlCommand(" 
            Update Order_Details
            Set Fixed_Ounce_Price =Gold_Ounce , Gold_Value_Delta =0 where Fixed_Ounce_Price is Null
                ", con)
            cmd.ExecuteNonQuery()
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.6.0','219','2','Ok')"
            Create_DB_Version()

        Catch ex As Exception
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.6.0','219','2','FAILURE')"
            Create_DB_Version()
        End Try
        Try
            con.Open()
            Dim cmd As New SqlClient.SqlCommand(" 
            Alter Table Order_Return_Details
            Add Gold_Ounce numeric(18,2), Fixed_Ounce_Price numeric(18,2), Gold_Value_Delta numeric(18,2)
                ", con)
            cmd.ExecuteNonQuery()
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.6.0','219','3','Ok')"
            Create_DB_Version()

        Catch ex As Exception
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.6.0','219','3','FAILURE')"
            Create_DB_Version()
        End Try

        ' Fills Gold_Ounce on every return row, with no filter, using the ounce rate of the most
        ' recent Exchange_Rates row recorded at or before the return's Entry_Date. Example: with
        ' rates recorded at times t1 < t2, a return entered between t1 and t2 gets t1's rate. A
        ' return entered before every rate gets NULL.
        Try
            con.Open()
            Dim cmd As New SqlClient.SqlCommand(" 
            Update Order_Return_Details
             SET Gold_Ounce = (
    SELECT TOP 1 ER.Ounce
    FROM Exchange_Rates ER
    WHERE ER.Last_Modified <= Order_Return_Details.Entry_Date
    ORDER BY ER.Last_Modified DESC
)
                ", con)
            cmd.ExecuteNonQuery()
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.6.0','219','4','Ok')"
            Create_DB_Version()

        Catch ex As Exception
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.6.0','219','4','FAILURE')"
            Create_DB_Version()
        End Try

        ' Runs after step 4 so that Fixed_Ounce_Price takes the Gold_Ounce just filled in. Rows
        ' whose Gold_Ounce stayed NULL end up with a NULL fixed price, and a rerun will try them
        ' again.
        Try
            con.Open()
            Dim cmd As New SqlClient.SqlCommand(" 
            Update Order_Return_Details
            Set Fixed_Ounce_Price =Gold_Ounce , Gold_Value_Delta =0 where Fixed_Ounce_Price is Null
                ", con)
            cmd.ExecuteNonQuery()
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.6.0','219','5','Ok')"
            Create_DB_Version()

        Catch ex As Exception
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.6.0','219','5','FAILURE')"
            Create_DB_Version()
        End Try
        Try
            con.Open()
            Dim cmd As New SqlClient.SqlCommand(" 
            Alter Table Gold_Purchase_Details
            Add Gold_Ounce numeric(18,2), Fixed_Ounce_Price numeric(18,2), Gold_Value_Delta numeric(18,2)
                ", con)
            cmd.ExecuteNonQuery()
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.6.0','219','6','Ok')"
            Create_DB_Version()

        Catch ex As Exception
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.6.0','219','6','FAILURE')"
            Create_DB_Version()
        End Try

        ' Uses the same latest-rate-at-or-before-Entry_Date lookup as step 4, applied to gold
        ' purchase details. Step 8 then copies the result into Fixed_Ounce_Price.
        Try
            con.Open()
            Dim cmd As New SqlClient.SqlCommand(" 
            Update Gold_Purchase_Details
             SET Gold_Ounce = (
    SELECT TOP 1 ER.Ounce
    FROM Exchange_Rates ER
    WHERE ER.Last_Modified <= Gold_Purchase_Details.Entry_Date
    ORDER BY ER.Last_Modified  DESC
)

                ", con)
            cmd.ExecuteNonQuery()
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.6.0','219','7','Ok')"
            Create_DB_Version()

        Catch ex As Exception
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.6.0','219','7','FAILURE')"
            Create_DB_Version()
        End Try

        Try
            con.Open()
            Dim cmd As New SqlClient.SqlCommand(" 
            Update Gold_Purchase_Details
            Set Fixed_Ounce_Price =Gold_Ounce , Gold_Value_Delta =0 where Fixed_Ounce_Price is Null
                ", con)
            cmd.ExecuteNonQuery()
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.6.0','219','8','Ok')"
            Create_DB_Version()

        Catch ex As Exception
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.6.0','219','8','FAILURE')"
            Create_DB_Version()
        End Try

        ' Steps 9 to 12 each add one numeric(18,2) column, T_Other6 or T_Other7, to purchase-order
        ' details or to inventory.
        Try
            con.Open()
            Dim cmd As New SqlClient.SqlCommand("
        
   Alter Table Purchase_Order_Details
        Add T_Other6 numeric (18,2)
", con)
            cmd.ExecuteNonQuery()
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.6.0','219','9','Ok')"
            Create_DB_Version()

        Catch ex As Exception
            ' These later steps close con in their catch before logging. Their status text is
            ' 'Failure', while earlier steps write 'FAILURE', which matters for anything that
            ' matches on HF_LOG.Status.
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.6.0','219','9','Failure')"
            Create_DB_Version()

        End Try

        Try
            con.Open()
            Dim cmd As New SqlClient.SqlCommand("
        
   Alter Table Purchase_Order_Details
        Add T_Other7 numeric (18,2)
", con)
            cmd.ExecuteNonQuery()
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.6.0','219','10','Ok')"
            Create_DB_Version()

        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.6.0','219','10','Failure')"
            Create_DB_Version()

        End Try
        Try
            con.Open()
            Dim cmd As New SqlClient.SqlCommand("
        
   Alter Table Inventory
        Add T_Other6 numeric (18,2)
", con)
            cmd.ExecuteNonQuery()
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.6.0','219','11','Ok')"
            Create_DB_Version()

        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.6.0','219','11','Failure')"
            Create_DB_Version()

        End Try
        Try
            con.Open()
            Dim cmd As New SqlClient.SqlCommand("
        
   Alter Table Inventory
        Add T_Other7 numeric (18,2)
", con)
            cmd.ExecuteNonQuery()
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.6.0','219','12','Ok')"
            Create_DB_Version()

        Catch ex As Exception
            con.Close()
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.6.0','219','12','Failure')"
            Create_DB_Version()

        End Try
    End Sub
    ''' <summary>
    ''' Adds five char(10) settings columns to the config table and gives them starting values. It
    ''' then creates the Scheduled_Messages table. The three steps are logged as sub IDs 1 to 3
    ''' under hotfix 220.
    ''' </summary>
    Public Sub Execute_HF_220()
        'HF 220
        Try
            con.Open()
            Dim cmd As New SqlClient.SqlCommand(" 
            Alter Table VELTENIX_Config
            Add Invoice_Year_Prefix char(10), Whatsapp_Invoice char(10), Schedule_Sales_Message Char(10), 
            Schedule_Sales_Message_Days char(10), Whatsapp_Invoice_Automatic char(10)
                ", con)
            cmd.ExecuteNonQuery()
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.6.0','220','1','Ok')"
            Create_DB_Version()

        Catch ex As Exception
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.6.0','220','1','FAILURE')"
            Create_DB_Version()
        End Try
        'HF 220
        Try
            ' Sets the new settings only on rows where Invoice_Year_Prefix is still NULL, so
            ' values already saved survive a rerun. Four flags start at '0', and the fifth,
            ' Whatsapp_Invoice, starts at '1'.
            con.Open()
            Dim cmd As New SqlClient.SqlCommand(" 
           Update VELTENIX_Config
            Set Invoice_Year_Prefix ='0', Whatsapp_Invoice ='1', Schedule_Sales_Message ='0', Schedule_Sales_Message_Days='0',
            Whatsapp_Invoice_Automatic ='0' where Invoice_Year_Prefix is Null
                ", con)
            cmd.ExecuteNonQuery()
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.6.0','220','2','Ok')"
            Create_DB_Version()

        Catch ex As Exception
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.6.0','220','2','FAILURE')"
            Create_DB_Version()
        End Try
        'HF 220
        Try
            ' Creates the message queue table with an identity ID and no other keys. If the table
            ' already exists, CREATE TABLE throws and the step is logged as a failure.
            con.Open()
            Dim cmd As New SqlClient.SqlCommand(" 
         
CREATE TABLE [dbo].[Scheduled_Messages](
	[ID] [numeric](18, 0) IDENTITY(1,1) NOT NULL,
	[Entry_Date] [datetime] NULL,
	[Schedule_Date] [datetime] NULL,
	[Mobile] [nvarchar](50) NULL,
	[Message_Body] [nvarchar](Max) NULL,
	[Message_Type] [nvarchar](50) NULL,
	[Process_Flag] [char](10) NULL,
	[Process_Date] [datetime] NULL,
	[Delete_Flag] [nchar](10) NULL,
	[Delete_Date] [datetime] NULL,
	[Delete_User] [nvarchar](50) NULL,
	[Created_By] [nvarchar](50) NULL,
    [Warehouse] [nvarchar](50) NULL,
    [Sender_ID] [nvarchar](50) NULL,
    [Counter] [nvarchar](50) NULL,
	[Processed_By] [nvarchar](50) NULL
) ON [PRIMARY]
                ", con)
            cmd.ExecuteNonQuery()
            con.Close()

            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.6.0','220','3','Ok')"
            Create_DB_Version()

        Catch ex As Exception
            sql_Statement = " Insert into HF_LOG (Entry_Date,DB_Version,HF_ID,HF_SUB_ID,Status) values ('" & Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "','6.1.6.0','220','3','FAILURE')"
            Create_DB_Version()
        End Try
    End Sub

End Class
