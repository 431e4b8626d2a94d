' Builds a one-row profit-and-loss table from figures already shown on the dashboard and inventory
' forms, binds it to a Crystal Reports file and shows it in the viewer. On load the form reads
' text boxes and public fields of Frm_Dashboard, converts gold weights by 995 /
' Main_Gold_Fund_Type, and replaces some blank values with "0" before the typed table receives
' them. When Receiver is "End Of Day", the form exports the report to a timestamped PDF through
' Export_To_PDF, mails it to each address in email_library, and then closes the dashboard and
' itself. Export_To_PDF sets file_name_dir, which the mail step then checks, so the export has to
' run first. The export button reuses the same method and then opens the output folder.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Data.SqlClient
Imports System.Configuration
Imports System.IO

Public Class Frm_Print_PandL
    ''' <summary>
    ''' Report document loaded once during Load and shared by the viewer and every PDF export; each
    ''' export rewrites its export options.
    ''' </summary>
    Dim objXrpFilter As New ReportDocument
    Dim con As SqlConnection
    ''' <summary>
    ''' Set by the caller before the form loads. Only the exact value "End Of Day" starts the
    ''' export-and-mail path at the end of Load.
    ''' </summary>
    Public Receiver As String
    Dim sql As String
    ''' <summary>
    ''' Holds the directory and then the full PDF path after Export_To_PDF runs. The end-of-day path
    ''' tests this path with File.Exists to decide whether to send mail.
    ''' </summary>
    Dim file_name_dir As String
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter

    Private Sub Frm_Print_PandL_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        ApplyHoverTranslations(Me)
        con = New SqlConnection
        ' The connection string is the first appSettings entry. The connection is opened only in
        ' the end-of-day mail step.
        con.ConnectionString = ConfigurationSettings.AppSettings(0)

        Dim cmd1 As New SqlDataAdapter
        Dim cmd2 As New SqlDataAdapter

        cmd1.SelectCommand = New SqlCommand()
        cmd1.SelectCommand.Connection = con


        Dim ds As New DataSet3
        ' The path is the Location column of the first row of Frm_Main.ds_CrystalReports joined
        ' directly to the file name, so Location must end with a path separator.
        objXrpFilter.Load(Frm_Main.ds_CrystalReports.Rows(0).Item("Location") + "CR_PandL.rpt")


        ' Values stay text here. They are converted only when dataTable.Rows.Add stores them in
        ' Double columns, so any non-numeric text, including an empty string, makes Rows.Add
        ' throw.
        Dim Sales_Gross_Sales As String = Frm_Dashboard.T_Sales_Gross_Sales.Text
        Dim Total_Returns As String = Frm_Dashboard.T_Total_Returns.Text
        Dim Sales_Cost As String = Frm_Dashboard.T_Total_Cost.Text
        Dim Sales_Revenue As String = Frm_Dashboard.T_Revenues.Text
        Dim Revenue_GP As String = Frm_Dashboard.Revenue_GP
        Dim Revenue_MO As String
        If Frm_Main.Bill_Repairs = "1" Then
            Revenue_MO = Frm_Dashboard.Revenue_MO
        Else
            Revenue_MO = Frm_Dashboard.Revenue_MO
        End If
        Dim Account_Main As String = Frm_Dashboard.Account_Main
        Dim Account_Secondary As String = Frm_Dashboard.Account_Secondary
        ' Sums four dashboard revenue fields and rounds to two decimals before the implicit
        ' conversion to String. For example, 100 + 25.5 + 12.25 + 0.004 = 137.754, which becomes
        ' "137.75".
        Dim Revenue_Suits_Stickers_Rent As String = Math.Round(CDbl(Frm_Dashboard.Revenue_PO) + CDbl(Frm_Dashboard.Revenue_SO) + CDbl(Frm_Dashboard.Revenue_Polish) + CDbl(Frm_Dashboard.Revenue_Settings), 2)
        Dim Total_USD_Visa As String = Frm_Dashboard.T_Total_USD_Visa.Text
        ' An empty text box becomes "0" because "" cannot be stored in the Double column
        ' Total_Visa_Charges.
        If Total_USD_Visa = "" Then
            Total_USD_Visa = "0"
        End If
        Dim total_expenses As String = Frm_Dashboard.total_expenses
        Dim My_Net_Revenue As String = Frm_Dashboard.T_Net_Revenue.Text

        Dim Income_Sales_Cash_LBP As String = Frm_Dashboard.T_Total_LBP_Cash.Text
        Dim Income_Sales_Cash_USD As String = Frm_Dashboard.T_Total_USD_Cash.Text
        Dim Income_Sales_Visa_LBP As String = Frm_Dashboard.T_Total_LBP_Visa.Text
        Dim Income_Sales_Visa_USD As String = Frm_Dashboard.T_Total_USD_Visa.Text
        Dim Income_Sales_Cheques_LBP As String = Frm_Dashboard.T_Total_LBP_Cheques.Text
        Dim Income_Sales_Cheques_USD As String = Frm_Dashboard.T_Total_USD_Cheques.Text

        Dim RV_Gold As String = Frm_Dashboard.T_RV_Gold.Text

        Dim Total_Expenses_Cash_USD As String = Frm_Dashboard.T_PMT_USD_Cash.Text
        Dim Total_Expenses_Cheques_USD As String = Frm_Dashboard.T_PMT_USD_Cheques.Text
        Dim Total_Expenses_Cash_LBP As String = Frm_Dashboard.T_PMT_LBP_Cash.Text
        Dim Total_Expenses_Cheques_LBP As String = Frm_Dashboard.T_PMT_LBP_Cheques.Text
        Dim Total_Expenses_Gold_18 As String = Frm_Dashboard.T_PMT_GOLD.Text

        ' Blank LBP payment totals become "0" for the same reason: they end up in Double columns.
        If Total_Expenses_Cash_LBP = "" Then
            Total_Expenses_Cash_LBP = "0"
        End If
        If Total_Expenses_Cheques_LBP = "" Then
            Total_Expenses_Cheques_LBP = "0"
        End If

        ' These defaults remain when the grid has fewer rows or when a row's type is neither
        ' "Cash" nor "Cheque".
        Dim Client_PV_Main_Cash As String = "0"
        Dim Client_PV_Main_Bank As String = "0"
        Dim Client_PV_Secondary_Cash As String = "0"
        Dim Client_PV_Secondary_Bank As String = "0"

        Try
            ' Column 0 of a grid row names the payment type, and columns 1 and 2 give the main and
            ' secondary amounts. Only rows 0 and 1 are read, and a missing row or null cell is
            ' swallowed. If both rows have the same type, row 1 overwrites row 0.
            If Frm_Dashboard.DG_Client_PV.Item(0, 0).Value.ToString = "Cash" Then
                Client_PV_Main_Cash = Frm_Dashboard.DG_Client_PV.Item(1, 0).Value.ToString
                Client_PV_Secondary_Cash = Frm_Dashboard.DG_Client_PV.Item(2, 0).Value.ToString
            ElseIf Frm_Dashboard.DG_Client_PV.Item(0, 0).Value.ToString = "Cheque" Then
                Client_PV_Main_Bank = Frm_Dashboard.DG_Client_PV.Item(1, 0).Value.ToString
                Client_PV_Secondary_Bank = Frm_Dashboard.DG_Client_PV.Item(2, 0).Value.ToString
            End If
        Catch
        End Try
        Try
            If Frm_Dashboard.DG_Client_PV.Item(0, 1).Value.ToString = "Cash" Then
                Client_PV_Main_Cash = Frm_Dashboard.DG_Client_PV.Item(1, 1).Value.ToString
                Client_PV_Secondary_Cash = Frm_Dashboard.DG_Client_PV.Item(2, 1).Value.ToString
            ElseIf Frm_Dashboard.DG_Client_PV.Item(0, 1).Value.ToString = "Cheque" Then
                Client_PV_Main_Bank = Frm_Dashboard.DG_Client_PV.Item(1, 1).Value.ToString
                Client_PV_Secondary_Bank = Frm_Dashboard.DG_Client_PV.Item(2, 1).Value.ToString
            End If
        Catch
        End Try


        Dim Sales_Gold_Weight_In_18 As String
        Try
            ' Converts the weight sold at 995 purity to the fund type's purity. For example, 10 g
            ' with a fund type of 750 gives 10 × 995 / 750 ≈ 13.27 g. Non-numeric input, including
            ' blank text, falls back to the raw text, and blank text then becomes "0".
            Sales_Gold_Weight_In_18 = CDbl(Frm_Dashboard.T_Total_Sold_Gold_995.Text) * 995 / CDbl(Frm_Main.Main_Gold_Fund_Type)
        Catch
            Sales_Gold_Weight_In_18 = Frm_Dashboard.T_Total_Sold_Gold_995.Text
        End Try
        If Sales_Gold_Weight_In_18 = "" Then
            Sales_Gold_Weight_In_18 = "0"
        End If

        Dim Total_Gold_in_Stock As String
        Try
            ' Same 995-to-fund-type conversion for the stock weight. If the conversion throws, the
            ' raw Total_Weight is used instead, and a blank result becomes "0".
            Total_Gold_in_Stock = CDbl(Frm_Dashboard.Total_Weight) * 995 / CDbl(Frm_Main.Main_Gold_Fund_Type)
        Catch
            Try
                Total_Gold_in_Stock = Frm_Dashboard.Total_Weight
            Catch
            End Try
        End Try
        If Total_Gold_in_Stock = "" Then
            Total_Gold_in_Stock = "0"
        End If
        Dim Total_Gold_In_Stock_18K As String = Frm_Reports_Inventory_New.T_Equivalent_18.Text
        Dim Total_Stock_Cost As String = Frm_Reports_Inventory_New.T_Total_Cost.Text
        Dim dt As New DataTable
        dt.Columns.Add("Total_Gold_In_Stock_18K", GetType(String))
        dt.Columns.Add("Total_Stock_Cost", GetType(String))
        dt.Rows.Add(Total_Gold_In_Stock_18K, Total_Stock_Cost)
        ' Rounds the dashboard's total cost to two decimals.
        Dim Stock_Value As String = Math.Round(Frm_Dashboard.Total_Cost, 2)
        ' These balances come from the first row of dashboard datasets, so each dataset needs at
        ' least one row when this form loads.
        Dim Client_Pending_Balances As String = Frm_Dashboard.ds_Client.Rows(0).ItemArray(0).ToString
        Dim Suppliers_Pending_Balances_Money As String = Frm_Dashboard.ds_Suppliers.Rows(0).ItemArray(0).ToString
        Dim Suppliers_Pending_Balances_Gold As String = Frm_Dashboard.ds_Suppliers.Rows(0).ItemArray(1).ToString
        Dim Expense_Accounts_Pending_Balances As Double
        Dim Str_Expense_Accounts_Pending_Balances As String = Frm_Dashboard.ds_ACT.Rows(0).ItemArray(0).ToString
        ' A blank balance is 0. Unparsable text also ends as 0, because Double.TryParse sets its
        ' output to 0 when it fails.
        If String.IsNullOrWhiteSpace(Str_Expense_Accounts_Pending_Balances) Then
            Expense_Accounts_Pending_Balances = 0
        Else
            Double.TryParse(Str_Expense_Accounts_Pending_Balances, Expense_Accounts_Pending_Balances)
        End If
        ' The picker texts go into DateTime columns, so they must parse as dates in the current
        ' culture.
        Dim Date_From As String = Frm_Dashboard.DTP_From.Text
        Dim Date_To As String = Frm_Dashboard.DTP_TO.Text
        Dim Warehouse As String = Frm_Dashboard.CB_Warehouse.Text
        Dim Sales_After_Returns As String = Frm_Dashboard.T_Sales_After_Returns.Text

        ' Rows.Add assigns values by position, so the column order must match the argument order
        ' below. LBP amounts fill the Secondary columns and USD amounts fill the Main columns. For
        ' example, the 24th value, Income_Sales_Cash_LBP, lands in RV_Secondary_Cash, and the
        ' 31st, Total_Expenses_Cash_USD, lands in PV_Main_Cash.
        Dim dataTable As New DataTable()
        dataTable.Columns.Add("Gross_Sales", GetType(Double))
        dataTable.Columns.Add("Sales_Returns", GetType(Double))
        dataTable.Columns.Add("Sales_Cost", GetType(Double))
        dataTable.Columns.Add("Sales_Revenue", GetType(Double))
        dataTable.Columns.Add("Revenue_From_Gold_Purchases", GetType(Double))
        dataTable.Columns.Add("Revenue_From_Repairs", GetType(Double))
        dataTable.Columns.Add("Revenue_From_Services", GetType(Double))
        dataTable.Columns.Add("Total_Visa_Charges", GetType(Double))
        dataTable.Columns.Add("Total_Expenses", GetType(Double))
        dataTable.Columns.Add("My_Net_Revenue", GetType(Double))
        dataTable.Columns.Add("Total_Gold_Sold", GetType(Double))
        dataTable.Columns.Add("Total_Gold_In_Stock", GetType(Double))
        dataTable.Columns.Add("Stock_Value", GetType(Double))
        dataTable.Columns.Add("Client_Pending_Balances", GetType(Double))
        dataTable.Columns.Add("Suppliers_Pending_Balances_Money", GetType(Double))
        dataTable.Columns.Add("Suppliers_Pending_Balances_Gold", GetType(Double))
        dataTable.Columns.Add("Expense_Accounts_Pending_Balances", GetType(Double))
        dataTable.Columns.Add("Date_From", GetType(DateTime))
        dataTable.Columns.Add("Date_To", GetType(DateTime))
        dataTable.Columns.Add("Warehouse", GetType(String))
        dataTable.Columns.Add("Sales_After_Returns", GetType(Double))
        dataTable.Columns.Add("Account_Main", GetType(Double))
        dataTable.Columns.Add("Account_Secondary", GetType(Double))
        dataTable.Columns.Add("RV_Secondary_Cash", GetType(Double))
        dataTable.Columns.Add("RV_Main_Cash", GetType(Double))
        dataTable.Columns.Add("RV_Secondary_Visa", GetType(Double))
        dataTable.Columns.Add("RV_Main_Visa", GetType(Double))
        dataTable.Columns.Add("RV_Secondary_Cheques", GetType(Double))
        dataTable.Columns.Add("RV_Main_Cheques", GetType(Double))
        dataTable.Columns.Add("RV_Gold", GetType(Double))
        dataTable.Columns.Add("PV_Main_Cash", GetType(Double))
        dataTable.Columns.Add("PV_Main_Cheques", GetType(Double))
        dataTable.Columns.Add("PV_Secondary_Cash", GetType(Double))
        dataTable.Columns.Add("PV_Secondary_Cheques", GetType(Double))
        dataTable.Columns.Add("PV_Gold", GetType(Double))
        dataTable.Columns.Add("ClientPV_Main_Cash", GetType(Double))
        dataTable.Columns.Add("ClientPV_Main_Bank", GetType(Double))
        dataTable.Columns.Add("ClientPV_Secondary_Cash", GetType(Double))
        dataTable.Columns.Add("ClientPV_Secondary_Bank", GetType(Double))
        dataTable.Rows.Add(Sales_Gross_Sales, Total_Returns, Sales_Cost, Sales_Revenue,
                           Revenue_GP, Revenue_MO,
                           Revenue_Suits_Stickers_Rent, Total_USD_Visa, total_expenses,
                           My_Net_Revenue, Sales_Gold_Weight_In_18,
                           Total_Gold_in_Stock, Stock_Value,
                           Client_Pending_Balances, Suppliers_Pending_Balances_Money, Suppliers_Pending_Balances_Gold,
                           Expense_Accounts_Pending_Balances, Date_From, Date_To, Warehouse, Sales_After_Returns,
                            Account_Main,
                            Account_Secondary, Income_Sales_Cash_LBP, Income_Sales_Cash_USD, Income_Sales_Visa_LBP,
                            Income_Sales_Visa_USD, Income_Sales_Cheques_LBP,
                            Income_Sales_Cheques_USD, RV_Gold,
                            Total_Expenses_Cash_USD, Total_Expenses_Cheques_USD, Total_Expenses_Cash_LBP, Total_Expenses_Cheques_LBP, Total_Expenses_Gold_18,
                            Client_PV_Main_Cash, Client_PV_Main_Bank, Client_PV_Secondary_Cash, Client_PV_Secondary_Bank)
        If String.IsNullOrWhiteSpace(Str_Expense_Accounts_Pending_Balances) Then
            Expense_Accounts_Pending_Balances = 0
        Else
            Double.TryParse(Str_Expense_Accounts_Pending_Balances, Expense_Accounts_Pending_Balances)
        End If
        ' The report's "PandL" table takes the in-memory table. This happens before the viewer
        ' receives the report, so the first render already shows these figures.
        objXrpFilter.Database.Tables("PandL").SetDataSource(dataTable)
        CrystalReportViewer1.ReportSource = objXrpFilter
        CrystalReportViewer1.Refresh()
        CrystalReportViewer1.RefreshReport()

        ' The end-of-day path runs entirely inside Load, exporting, mailing and closing without
        ' any user action.
        If Receiver = "End Of Day" Then
            Export_To_PDF()

            Dim Subject As String = Frm_Main.Business_Name & " - P And L Report"
            ' When the export wrote no file, no mail is sent and the recipients are not read.
            If File.Exists(file_name_dir) Then
                ' The first column of each row is one recipient address, and each address gets its
                ' own send.
                sql = "Select Email from email_library "
                cmd = New SqlCommand(sql, con)
                adp = New SqlDataAdapter(cmd)
                Dim dta As New DataTable
                con.Open()
                Try
                    adp.SelectCommand.ExecuteNonQuery()
                    adp.Fill(dta)
                Finally
                    con.Close()
                End Try
                Dim i As Integer = 0
                ' With no recipients no mail is sent. A failed send is reported and the remaining
                ' recipients are still tried.
                Do While i < dta.Rows.Count
                    Try
                        ' Every recipient gets the same subject, an empty third argument and the
                        ' same PDF path.
                        Fn_Send_Email("1", Subject, "", file_name_dir, dta.Rows(i).ItemArray(0).ToString)
                    Catch ex As Exception
                        Cls_Other_Functions.LocalizedMsgBox(ex.ToString)
                    End Try
                    i += 1
                Loop
            End If

            ' The dashboard closes only after all its values have been copied into the report
            ' table.
            Frm_Dashboard.Close()
            Me.Close()
        End If
    End Sub

    Private Sub B_Export_PDF_Click(sender As Object, e As EventArgs) Handles B_Export_PDF.Click
        Export_To_PDF()
        ' The invoice folder opens after the export call even when the export reported an error.
        Process.Start(Frm_Main.Invoice_Directory)
    End Sub
    ''' <summary>
    ''' Exports the loaded report to a new PDF in Frm_Main.Invoice_Directory, creating the folder if
    ''' needed. The file name is appended directly, so the directory setting must end with a
    ''' separator. The name carries a 14-digit local timestamp to the second, so two exports within
    ''' the same second target the same file. On failure the error is shown and file_name_dir still
    ''' holds the path, but no file exists there, so the end-of-day File.Exists check skips mailing.
    ''' </summary>
    Sub Export_To_PDF()
        file_name_dir = Frm_Main.Invoice_Directory

        ' Check if the directory exists, create it if it doesn't
        If Not Directory.Exists(file_name_dir) Then
            Directory.CreateDirectory(file_name_dir)
        End If

        ' Append the file name
        file_name_dir += "Report_PandL_" & Now.ToString("yyyyMMddHHmmss") & ".pdf"

        Try
            Dim Opts As ExportOptions
            Dim DOpts As New DiskFileDestinationOptions
            Dim FOpts As New PdfRtfWordFormatOptions

            DOpts.DiskFileName = file_name_dir ' Directory + current filename

            ' The options object belongs to the report and is changed in place: the destination
            ' becomes a disk file and the format becomes PDF.
            Opts = objXrpFilter.ExportOptions

            With Opts
                .ExportDestinationType = ExportDestinationType.DiskFile
                .ExportFormatType = ExportFormatType.PortableDocFormat
                .DestinationOptions = DOpts
                .FormatOptions = FOpts
            End With

            objXrpFilter.Export()

        Catch ex As Exception
            LocalizedMsgBox(ex.ToString)
        End Try
    End Sub
End Class
