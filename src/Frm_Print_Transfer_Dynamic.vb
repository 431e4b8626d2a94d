' Shows a transfer-log report in a Crystal Reports viewer and can export it to PDF. On load, the
' form builds a detail query from the filter controls of Frm_Reports_Transfer_Logs and fills the
' report's main table. A second query with the same filters computes the totals, which go into the
' report's TransferTotals table. The caller must set TO_ID, receiver and Order_By before the form
' loads, because Load reads them. Export_Pdf and the button handler reuse the report document that
' Load filled, so they work only after Load has run.
Imports System.Configuration
Imports System.IO
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Public Class Frm_Print_Transfer_Dynamic

    ''' <summary>
    ''' Holds the detail query first, and then the totals query.
    ''' </summary>
    Dim sql As String
    Dim cmd As SqlClient.SqlCommand
    Dim adp As SqlClient.SqlDataAdapter
    Dim objDataView As DataView
    ''' <summary>
    ''' Shared by Load, Export_Pdf and FormClosed; FormClosed closes and disposes it.
    ''' </summary>
    Dim objXrpFilter As New ReportDocument
    Dim con As SqlClient.SqlConnection
    ''' <summary>
    ''' An empty or Nothing value, or "Order By Id", sorts by T.ID; any other value sorts by
    ''' barcode.
    ''' </summary>
    Public Order_By As String
    Public file_name_dir As String
    Public receiver As String
    ''' <summary>
    ''' "ALL" gives a date-range report; any other value, including Nothing, is matched against the
    ''' TO_ID column.
    ''' </summary>
    Public TL_ID As String
    Public TO_ID As String
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Export_Pdf()
        Process.Start(Frm_Main.Invoice_Directory)
    End Sub
    ''' <summary>
    ''' Binds every parameter on every call, whether or not the built SQL text uses its placeholder,
    ''' so each query only has to add the clauses it needs.
    ''' </summary>
    Private Sub Add_Filter_Parameters(ByVal command As SqlClient.SqlCommand)
        ' Nothing is sent as an empty string, which then matches only rows whose TO_ID is empty.
        command.Parameters.AddWithValue("@TO_ID", If(TO_ID, ""))
        ' The start and end of day widen the picked days to whole days. They go as dates, so no
        ' date text is parsed by SQL Server.
        command.Parameters.AddWithValue("@Date_From", Frm_Reports_Transfer_Logs.DTP_From.Value.Date)
        ' For example, a picked end of 5 March at 14:00 becomes 5 March 23:59:59, so BETWEEN
        ' includes that whole day.
        command.Parameters.AddWithValue("@Date_To", Frm_Reports_Transfer_Logs.DTP_TO.Value.Date.Add(New TimeSpan(23, 59, 59)))
        command.Parameters.AddWithValue("@Source", Frm_Reports_Transfer_Logs.CB_Warehouse_Source.Text)
        command.Parameters.AddWithValue("@Barcode", Frm_Reports_Transfer_Logs.T_Barcode.Text)
        command.Parameters.AddWithValue("@Target", Frm_Reports_Transfer_Logs.CB_Warehouse_Target.Text)
        command.Parameters.AddWithValue("@Filter_TO_ID", Frm_Reports_Transfer_Logs.T_TO_ID.Text)
        command.Parameters.AddWithValue("@Received_By", Frm_Reports_Transfer_Logs.T_RECEIVED_BY.Text)
        command.Parameters.AddWithValue("@Transferred_By", Frm_Reports_Transfer_Logs.T_TRANSFER_BY.Text)
    End Sub
    Private Sub Frm_Print_Transfer_Dynamic_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        Cls_Other_Functions.ApplyHoverTranslations(Me)
        con = New SqlClient.SqlConnection
        ' Uses the first appSettings entry, whatever its key, as the connection string.
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)
        Dim Da As New SqlClient.SqlDataAdapter
        Dim sda As New SqlClient.SqlDataAdapter
        Da.SelectCommand = New SqlClient.SqlCommand
        Da.SelectCommand.Connection = con
        ' The two branches differ only in scope: "ALL" uses the date range unless all dates is
        ' checked, while a specific TO_ID ignores dates and filters on @TO_ID.
        If TO_ID = "ALL" Then

            ' BDF_Price is 90% of the selling price; for example, 200 - 200*10*0.01 = 180.
            ' Total_Carat adds only the carat values that SQL Server sees as numeric. An item with
            ' no stone rows gets NULL from the left join, so it adds 0.
            sql = "select CONVERT(varbinary(max), I.Image_DB) as [Image_DB],T.ID, T.Source, T.Target, T.Barcode, T.Description, 
        T.Entry_Date, T.Weight, T.QTY, T.TO_ID, T.Approval_Required, T.Transferred_By, 
T.Received_By, T.Received_Date, T.Remarks,
            I.T_Total_Cost,I.T_Total_Selling,I.T_Total_Selling_WS,(I.T_Total_Selling-I.T_Total_Selling*10*0.01) as [BDF_Price],
            SUM(CASE WHEN isnumeric(Inventory_Stone_Details.Carat) <> 0 Then CAST(Inventory_Stone_Details.Carat As float) Else 0 End) As [Total_Carat]
            , I.G_Labor_Cost_Price as [Labor_Cost],I.External_Ref_Number,I.G_Stock_Type,I.T_Overall_Cost,
                I.T_Total_Diamonds_Stones,I.G_Labor_Cost_Fixed as [Fixed_Labor_Cost]
                     from 
                        Transfer_Branch_Log T ,Display,
Inventory I Left Join Inventory_Stone_Details On Inventory_Stone_Details.Inv_ST_MID=I.Inv_ST_MID 
where I.Barcode=T.Barcode and I.Warehouse=T.Source and I.Delete_Flag='0' and T.Delete_Flag='0' "
            If Frm_Reports_Transfer_Logs.CB_ALL_DATES.Checked <> True Then
                sql += "  and T.entry_date between @Date_From and @Date_To "
            End If
            ' Each filter is added only when its control is non-empty, and the values go in as
            ' parameters.
            If Frm_Reports_Transfer_Logs.CB_Warehouse_Source.Text <> "" Then sql += " and Source =@Source "
            If Frm_Reports_Transfer_Logs.T_Barcode.Text <> "" Then sql += " and T.Barcode =@Barcode "
            If Frm_Reports_Transfer_Logs.CB_Warehouse_Target.Text <> "" Then sql += " and Target =@Target "
            If Frm_Reports_Transfer_Logs.T_TO_ID.Text <> "" Then sql += " and TO_ID =@Filter_TO_ID "
            If Frm_Reports_Transfer_Logs.CB_STATUS.Text <> "" Then
                ' The status text maps to a code: "APPROVAL REQUIRED" gives '1', "RECEIVED NO
                ' APPROVAL" gives '0', and "RECEIVED WITH APPROVAL" gives '2'. Any other text adds
                ' no status filter.
                If Frm_Reports_Transfer_Logs.CB_STATUS.Text = "APPROVAL REQUIRED" Then
                    sql += "  and Approval_Required ='" + "1" + "' "
                ElseIf Frm_Reports_Transfer_Logs.CB_STATUS.Text = "RECEIVED NO APPROVAL" Then
                    sql += "  and Approval_Required ='" + "0" + "' "
                ElseIf Frm_Reports_Transfer_Logs.CB_STATUS.Text = "RECEIVED WITH APPROVAL" Then
                    sql += "  and Approval_Required ='" + "2" + "' "
                End If
            End If
            ' The LIKE with '%' on both sides matches the typed name anywhere in the column.
            If Frm_Reports_Transfer_Logs.T_RECEIVED_BY.Text <> "" Then sql += " and Received_By  Like '%' + @Received_By + '%' "
            If Frm_Reports_Transfer_Logs.T_TRANSFER_BY.Text <> "" Then sql += " and Transferred_By  Like '%' + @Transferred_By + '%' "
            ' The SUM over stone rows needs a GROUP BY over every other selected expression,
            ' written exactly as in the select list, including the image CONVERT and the BDF
            ' expression.
            sql += " Group by CONVERT(varbinary(max), I.Image_DB) ,T.ID, T.Source, T.Target, T.Barcode, T.Description, 
        T.Entry_Date, T.Weight, T.QTY, T.TO_ID, T.Approval_Required, T.Transferred_By, 
T.Received_By, T.Received_Date, T.Remarks,
            I.T_Total_Cost,I.T_Total_Selling,I.T_Total_Selling_WS,
(I.T_Total_Selling-I.T_Total_Selling*10*0.01) , I.G_Labor_Cost_Price ,I.External_Ref_Number,
I.G_Stock_Type,I.T_Overall_Cost,I.T_Total_Diamonds_Stones,I.G_Labor_Cost_Fixed 
"
            ' A VB string comparison treats Nothing as "", so an unset Order_By also sorts by ID.
            If Order_By = "" Or Order_By = "Order By Id" Then
                sql += " order by T.ID asc "
            Else
                sql += " order by T.Barcode asc "
            End If
        Else
            ' Same select as the "ALL" branch, with the extra condition TO_ID = @TO_ID and no date
            ' condition.
            sql = "select CONVERT(varbinary(max), I.Image_DB) as [Image_DB],T.ID, T.Source, T.Target, T.Barcode, T.Description, 
        T.Entry_Date, T.Weight, T.QTY, T.TO_ID, T.Approval_Required, T.Transferred_By, 
T.Received_By, T.Received_Date, T.Remarks,
            I.T_Total_Cost,I.T_Total_Selling,I.T_Total_Selling_WS,(I.T_Total_Selling-I.T_Total_Selling*10*0.01) as [BDF_Price],
            SUM(CASE WHEN isnumeric(Inventory_Stone_Details.Carat) <> 0 Then CAST(Inventory_Stone_Details.Carat As float) Else 0 End) As [Total_Carat]
            , I.G_Labor_Cost_Price as [Labor_Cost],I.External_Ref_Number,I.G_Stock_Type,
I.T_Overall_Cost,I.T_Total_Diamonds_Stones,I.G_Labor_Cost_Fixed as [Fixed_Labor_Cost]
                     from 
                        Transfer_Branch_Log T ,Display,
Inventory I Left Join Inventory_Stone_Details On Inventory_Stone_Details.Inv_ST_MID=I.Inv_ST_MID 
where I.Barcode=T.Barcode and I.Warehouse=T.Source and I.Delete_Flag='0' and T.Delete_Flag='0'
                        and TO_ID =@TO_ID "
            If Frm_Reports_Transfer_Logs.CB_Warehouse_Source.Text <> "" Then sql += " and Source =@Source "
            If Frm_Reports_Transfer_Logs.T_Barcode.Text <> "" Then sql += " and T.Barcode =@Barcode "
            If Frm_Reports_Transfer_Logs.CB_Warehouse_Target.Text <> "" Then sql += " and Target =@Target "
            If Frm_Reports_Transfer_Logs.T_TO_ID.Text <> "" Then sql += " and TO_ID =@Filter_TO_ID "
            If Frm_Reports_Transfer_Logs.CB_STATUS.Text <> "" Then
                If Frm_Reports_Transfer_Logs.CB_STATUS.Text = "APPROVAL REQUIRED" Then
                    sql += "  and Approval_Required ='" + "1" + "' "
                ElseIf Frm_Reports_Transfer_Logs.CB_STATUS.Text = "RECEIVED NO APPROVAL" Then
                    sql += "  and Approval_Required ='" + "0" + "' "
                ElseIf Frm_Reports_Transfer_Logs.CB_STATUS.Text = "RECEIVED WITH APPROVAL" Then
                    sql += "  and Approval_Required ='" + "2" + "' "
                End If
            End If
            If Frm_Reports_Transfer_Logs.T_RECEIVED_BY.Text <> "" Then sql += " and Received_By  Like '%' + @Received_By + '%' "
            If Frm_Reports_Transfer_Logs.T_TRANSFER_BY.Text <> "" Then sql += " and Transferred_By  Like '%' + @Transferred_By + '%' "
            sql += " Group by CONVERT(varbinary(max), I.Image_DB) ,T.ID, T.Source, T.Target, T.Barcode, T.Description, 
        T.Entry_Date, T.Weight, T.QTY, T.TO_ID, T.Approval_Required, T.Transferred_By, 
T.Received_By, T.Received_Date, T.Remarks,
            I.T_Total_Cost,I.T_Total_Selling,I.T_Total_Selling_WS,
(I.T_Total_Selling-I.T_Total_Selling*10*0.01) , I.G_Labor_Cost_Price ,I.External_Ref_Number,
I.G_Stock_Type,I.T_Overall_Cost,I.T_Total_Diamonds_Stones,I.G_Labor_Cost_Fixed 
"
            If Order_By = "" Or Order_By = "Order By Id" Then
                sql += " order by T.ID asc "
            Else
                sql += " order by T.Barcode asc "
            End If

        End If
        Da.SelectCommand.CommandText = sql
        Add_Filter_Parameters(Da.SelectCommand)
        ' A timeout of 500 seconds for the detail query.
        Da.SelectCommand.CommandTimeout = 500
        ' The adapter fills the Transfer_Warehouses table of the typed DataSet3, and the report is
        ' bound to a view of that table.
        Dim ds As New DataSet3
        Da.Fill(ds, "Transfer_Warehouses")
        objDataView = New DataView(ds.Tables("Transfer_Warehouses"))
        ' "Template2" and "Template3" pick a variant file by replacing ".rpt" in the configured
        ' name; for example, Transfer.rpt becomes Transfer2.rpt. Any other receiver uses the name
        ' as stored. Location is joined with no separator, so it must end with one.
        If receiver = "Template2" Then
            objXrpFilter.Load(Frm_Main.ds_CrystalReports.Rows(0)("Location") + Replace(Frm_Main.ds_CrystalReports.Rows(0)("Transfer_To_Branch"), ".rpt", "2.rpt"))
        ElseIf receiver = "Template3" Then
            objXrpFilter.Load(Frm_Main.ds_CrystalReports.Rows(0)("Location") + Replace(Frm_Main.ds_CrystalReports.Rows(0)("Transfer_To_Branch"), ".rpt", "3.rpt"))
        Else
            objXrpFilter.Load(Frm_Main.ds_CrystalReports.Rows(0)("Location") + Frm_Main.ds_CrystalReports.Rows(0)("Transfer_To_Branch"))
        End If
        ' Binding is done before the totals are set on the sub-table, and the viewer gets the
        ' report only after both.
        objXrpFilter.SetDataSource(objDataView)


        ' Calculate totals using a query and assign to report in a seperate table
        sql = "select Sum(T.QTY) as Total_Qty,
            sum(I.T_Total_Selling) as Total_Selling_Price,
                    Sum(I.T_Total_Selling_WS) as Total_WS_Price,
            Sum(I.T_Total_Selling-I.T_Total_Selling*10*0.01) as Total_BDF_Price
                     from 
                        Transfer_Branch_Log T ,Inventory I,Display  
            where I.Barcode=T.Barcode and I.Warehouse=T.Source and T.Delete_Flag='0' "

        ' Mirrors the detail query's scope: dates apply only for "ALL" when all dates is
        ' unchecked, and a specific TO_ID applies otherwise. This query has no stone join, so each
        ' transfer row is counted once.
        If Frm_Reports_Transfer_Logs.CB_ALL_DATES.Checked = False And TO_ID = "ALL" Then
            sql += "  and T.entry_date between @Date_From and @Date_To "
        ElseIf TO_ID <> "ALL" Then
            sql += "and TO_ID =@TO_ID "
        End If
        If Frm_Reports_Transfer_Logs.CB_Warehouse_Source.Text <> "" Then sql += " and Source =@Source "
        If Frm_Reports_Transfer_Logs.T_Barcode.Text <> "" Then sql += " and T.Barcode =@Barcode "
        If Frm_Reports_Transfer_Logs.CB_Warehouse_Target.Text <> "" Then sql += " and Target =@Target "
        If Frm_Reports_Transfer_Logs.T_TO_ID.Text <> "" Then sql += " and TO_ID =@Filter_TO_ID "
        If Frm_Reports_Transfer_Logs.CB_STATUS.Text <> "" Then
            If Frm_Reports_Transfer_Logs.CB_STATUS.Text = "APPROVAL REQUIRED" Then
                sql += "  and Approval_Required ='" + "1" + "' "
            ElseIf Frm_Reports_Transfer_Logs.CB_STATUS.Text = "RECEIVED NO APPROVAL" Then
                sql += "  and Approval_Required ='" + "0" + "' "
            ElseIf Frm_Reports_Transfer_Logs.CB_STATUS.Text = "RECEIVED WITH APPROVAL" Then
                sql += "  and Approval_Required ='" + "2" + "' "
            End If
        End If
        If Frm_Reports_Transfer_Logs.T_RECEIVED_BY.Text <> "" Then sql += " and Received_By  Like '%' + @Received_By + '%' "
        If Frm_Reports_Transfer_Logs.T_TRANSFER_BY.Text <> "" Then sql += " and Transferred_By  Like '%' + @Transferred_By + '%' "
        ' I.Delete_Flag is added last here, while the detail query has it in its base WHERE.
        sql += "and I.Delete_Flag='0' "
        cmd = New SqlClient.SqlCommand(sql, con)
        ' Binds the same parameter set as the detail query, so both queries see the same filter
        ' values.
        Add_Filter_Parameters(cmd)
        cmd.CommandTimeout = 360
        adp = New SqlClient.SqlDataAdapter(cmd)
        Dim tableQTY As New DataTable()
        ' The connection is opened by hand, so the adapter leaves it open; the Finally block
        ' closes it even if the query fails.
        con.Open()
        Try
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(tableQTY)
        Finally
            con.Close()
        End Try
        ' An aggregate with no GROUP BY always returns one row, but its sums are NULL when nothing
        ' matches. Assigning DBNull to a String throws, and the Catch turns that into "0".
        Dim Total_Qty As String
        Try
            Total_Qty = tableQTY.Rows(0)("Total_Qty")
        Catch
            Total_Qty = "0"
        End Try
        Dim Total_Selling_Price As String
        Try
            Total_Selling_Price = tableQTY.Rows(0)("Total_Selling_Price")
        Catch
            Total_Selling_Price = "0"
        End Try
        Dim Total_WS_Price As String
        Try
            Total_WS_Price = tableQTY.Rows(0)("Total_WS_Price")
        Catch
            Total_WS_Price = "0"
        End Try
        Dim Total_BDF_Price As String
        Try
            Total_BDF_Price = tableQTY.Rows(0)("Total_BDF_Price")
        Catch
            Total_BDF_Price = "0"
        End Try
        ' Rows.Add fills the columns by position, so the order of the values must match the order
        ' the columns were added.
        Dim tableTotal As New DataTable()
        tableTotal.Columns.Add("Total_BDF_Price", GetType(String))
        tableTotal.Columns.Add("Total_WS_Price", GetType(String))
        tableTotal.Columns.Add("Total_Selling_Price", GetType(String))
        tableTotal.Columns.Add("Total_Qty", GetType(String))
        tableTotal.Rows.Add(Total_BDF_Price, Total_WS_Price, Total_Selling_Price, Total_Qty)
        ' The report file must contain a table named TransferTotals, or this lookup fails.
        objXrpFilter.Database.Tables("TransferTotals").SetDataSource(tableTotal)

        CrystalReportViewer1.ReportSource = objXrpFilter
        CrystalReportViewer1.Refresh()
        CrystalReportViewer1.RefreshReport()
    End Sub
    ''' <summary>
    ''' Rebuilds the path from Invoice_Directory on each call, so repeated exports don't chain file
    ''' names. The directory is joined with no separator, so it must end with one.
    ''' </summary>
    Public Sub Export_Pdf()
        file_name_dir = Frm_Main.Invoice_Directory
        If Not System.IO.Directory.Exists(file_name_dir) Then
            Dim di As System.IO.DirectoryInfo = IO.Directory.CreateDirectory(file_name_dir)
        End If
        ' The name is TRANSFER, then the TO_ID, an underscore and a timestamp to the second; for
        ' example, TO_ID 15 gives TRANSFER15_ followed by fourteen digits and .pdf.
        file_name_dir += ("TRANSFER" + TO_ID + "_" + (Now.ToString("yyyyMMddHHmmss") + ".pdf"))
        objXrpFilter.ExportToDisk(ExportFormatType.PortableDocFormat, file_name_dir)
    End Sub

    ''' <summary>
    ''' Detaches the report from the viewer before closing and disposing it, so the viewer is no
    ''' longer showing a disposed document.
    ''' </summary>
    Private Sub Frm_Print_Transfer_Dynamic_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        CrystalReportViewer1.ReportSource = Nothing
        objXrpFilter.Close()
        objXrpFilter.Dispose()
    End Sub
End Class
