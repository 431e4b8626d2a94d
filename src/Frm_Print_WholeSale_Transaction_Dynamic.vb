' Builds and shows a Crystal Reports wholesale transaction from two tables: a details table copied
' from another form's dt_Details and a one-row master table built from that form's values.
' Receiver2 picks the source form: "New Wholesale" reads Frm_Operations_WholeSale3, "Reprint
' Wholesale" reads Frm_Reports_Wholesale_Transactions, and any other value hands receiver and
' WS_ID to Frm_Print_WholeSale_Transaction and closes this form. The loaded report is kept in
' objXrpFilter. The export button writes that report as a timestamped PDF, and closing the form
' detaches the viewer and disposes the report.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.IO

''' <summary>
''' Form showing a wholesale transaction report. Set Receiver2 before the form loads, because it
''' decides where the data comes from. Callers that set receiver and WS_ID instead (the wholesale
''' receipt voucher, WholeSale1, Report All Transactions) are handed on to the plain layout.
''' </summary>
Public Class Frm_Print_WholeSale_Transaction_Dynamic
    Public Email As String
    ''' <summary>
    ''' receiver and WS_ID are read only in the fallback branch of Load, where they are copied onto
    ''' Frm_Print_WholeSale_Transaction.
    ''' </summary>
    Public receiver As String
    Public Receiver2 As String
    Public Gift As String

    Public WS_ID As String
    ''' <summary>
    ''' In both report branches, Load overwrites ID and the fields below from the source form, so
    ''' values a caller sets on them beforehand are replaced.
    ''' </summary>
    Public ID As String
    Public Entry_Date As String
    Public Warehouse As String
    Public Gold_Ounce As String

    Public Total_Operation_Money As String
    Public Total_Operation_Gold As String
    Public Total_Operation_Silver As String

    Public Balance_Before As String
    Public Balance_After As String

    Public Balance_Before_Gold As String
    Public Balance_After_Gold As String

    Public Balance_Before_Silver As String
    Public Balance_After_Silver As String

    ''' <summary>
    ''' Holds the invoice directory first, then the full PDF path once Export_PDF appends the file
    ''' name.
    ''' </summary>
    Dim file_name_dir As String

    Private objDataView As DataView

    ''' <summary>
    ''' Starts as an empty ReportDocument and is replaced by the loaded report in either report
    ''' branch; in the fallback branch it stays unloaded.
    ''' </summary>
    Private objXrpFilter As New ReportDocument

    Private Sub Frm_Print_WholeSale_Transaction_Dynamic_Load(sender As Object, e As EventArgs) Handles MyBase.Load


        ' Any value other than these two exact strings, Nothing included, falls through to the
        ' Else branch.
        If Receiver2 = "New Wholesale" Then

            Dim ds1 As New DataSet
            ds1.Tables.Clear()

            'Here you can pass -  'Details (from DataTable dt_Details)
            Frm_Operations_WholeSale3.dt_Details.TableName = "Wholesale_Details"

            ' A copy is added because a DataTable can belong to only one DataSet. The copy keeps
            ' the name "Wholesale_Details" set just above, which the report's details table is
            ' matched against.
            ds1.Tables.Add(Frm_Operations_WholeSale3.dt_Details.Copy)


            Dim rptDoc As CrystalDecisions.CrystalReports.Engine.ReportDocument
            rptDoc = New CrystalDecisions.CrystalReports.Engine.ReportDocument()
            ' The path is the Location column joined directly to the WholeSale column of the first
            ' row, with no separator added, so Location must end with one and row 0 must exist.
            rptDoc.Load(Frm_Main.ds_CrystalReports.Rows(0)("Location") + Frm_Main.ds_CrystalReports.Rows(0)("WholeSale"))

            ' Binding a DataSet matches report tables by name, so this fills only
            ' Wholesale_Details; Wholesale_Main is bound separately below.
            rptDoc.SetDataSource(ds1)


            ' Sets this form's own Name property, which then supplies the Name column of the
            ' master row.
            Me.Name = Frm_Operations_WholeSale3.T_Name.Text
            Entry_Date = Frm_Operations_WholeSale3.DTP_Entry_Date.Text
            Warehouse = Frm_Operations_WholeSale3.CB_Warehouse.Text
            ' Gold_Ounce comes from Frm_Main in both branches, not from the source form.
            Gold_Ounce = Frm_Main.Gold_Ounce


            '=========================================
            '   Total_Operation_Money
            Total_Operation_Money = Frm_Operations_WholeSale3.T_Total_Operation_Labor.Text
            ' The money total above is taken from the labor total box, while gold and silver come
            ' from their own boxes.
            Total_Operation_Gold = Frm_Operations_WholeSale3.T_Total_Operation_Gold.Text
            Total_Operation_Silver = Frm_Operations_WholeSale3.T_Total_Operation_Silver.Text
            '=========================================

            '===============================================
            '   Balance_Before_Money
            Balance_Before = Frm_Operations_WholeSale3.Balance_Before.ToString()
            Balance_After = Frm_Operations_WholeSale3.Balance_After.ToString()
            '===============================================

            '===============================================
            '   Balance_Before_Gold
            Balance_Before_Gold = Frm_Operations_WholeSale3.Balance_Before_Gold.ToString()
            Balance_After_Gold = Frm_Operations_WholeSale3.Balance_After_Gold.ToString()
            '===============================================

            '===============================================
            '   Balance_Before_Silver
            Balance_Before_Silver = Frm_Operations_WholeSale3.Balance_Before_Silver.ToString()
            Balance_After_Silver = Frm_Operations_WholeSale3.Balance_After_Silver.ToString()
            '===============================================

            ID = Frm_Operations_WholeSale3.WS_ID.ToString()

            '================== Master Table ==================
            Dim ds2 As DataTable = New DataTable

            ' These column names must match the fields of the report's Wholesale_Main table, and
            ' their order must match the Rows.Add arguments below.
            ds2.Columns.Add("Name", GetType(String))
            ds2.Columns.Add("Entry_Date", GetType(String))
            ds2.Columns.Add("Warehouse", GetType(String))
            ds2.Columns.Add("Gold_Ounce", GetType(String))

            ds2.Columns.Add("Total_Operation_Money", GetType(String))

            ds2.Columns.Add("Total_Operation_Gold", GetType(String))

            'Total silver
            ds2.Columns.Add("Total_Operation_Silver", GetType(String))

            '=================================================
            '   Balance_Before_Money
            ds2.Columns.Add("Balance_Before", GetType(String))
            ds2.Columns.Add("Balance_After", GetType(String))
            '=================================================


            '=================== Balance_Before_Gold ==================
            ds2.Columns.Add("Balance_Before_Gold", GetType(String))
            ds2.Columns.Add("Balance_After_Gold", GetType(String))

            '=================== Balance_Before_Silver ==================
            ds2.Columns.Add("Balance_Before_Silver", GetType(String))
            ds2.Columns.Add("Balance_After_Silver", GetType(String))


            ds2.Columns.Add("ID", GetType(String))

            ' Rows.Add assigns values by position, so these fourteen values must keep the same
            ' order as the fourteen columns above. The single row is the header data for the one
            ' transaction.
            ds2.Rows.Add(
                Me.Name,
                Entry_Date,
                Warehouse,
                Gold_Ounce,
                Total_Operation_Money,
                Total_Operation_Gold,
                Total_Operation_Silver,
                Balance_Before,
                Balance_After,
                Balance_Before_Gold,
                Balance_After_Gold,
                Balance_Before_Silver,
                Balance_After_Silver,
                ID
            )

            ' Binds by table name, so the call fails if the report has no table named
            ' Wholesale_Main.
            rptDoc.Database.Tables("Wholesale_Main").SetDataSource(ds2)

            CrystalReportViewer1.ReportSource = rptDoc
            CrystalReportViewer1.Refresh() 'Refresh, WHEN Load by click 2 times
            CrystalReportViewer1.RefreshReport() ''Refresh, WHEN Load by click 2 times
            ' Kept so Export_PDF and FormClosed work on the report that is shown.
            objXrpFilter = rptDoc

        ElseIf Receiver2 = "Reprint Wholesale" Then

            '================== Details Table ==================
            Dim ds1 As New DataSet
            ds1.Tables.Clear()

            'Here you can pass -  'Details (from DataTable dt_Details)
            Frm_Reports_Wholesale_Transactions.dt_Details.TableName = "Wholesale_Details"

            ' Same steps as the New Wholesale branch but reading from
            ' Frm_Reports_Wholesale_Transactions; any change to table or column names must be made
            ' in both branches.
            ds1.Tables.Add(Frm_Reports_Wholesale_Transactions.dt_Details.Copy)


            Dim rptDoc As CrystalDecisions.CrystalReports.Engine.ReportDocument
            rptDoc = New CrystalDecisions.CrystalReports.Engine.ReportDocument()
            rptDoc.Load(Frm_Main.ds_CrystalReports.Rows(0)("Location") + Frm_Main.ds_CrystalReports.Rows(0)("WholeSale"))

            rptDoc.SetDataSource(ds1)


            ' Values here come from members of the reports form rather than text boxes, and
            ' ToString on any of them that is Nothing throws a NullReferenceException.
            Me.Name = Frm_Reports_Wholesale_Transactions.Name.ToString
            Entry_Date = Frm_Reports_Wholesale_Transactions.Entry_Date.ToString
            Warehouse = Frm_Reports_Wholesale_Transactions.Warehouse.ToString
            Gold_Ounce = Frm_Main.Gold_Ounce.ToString()


            '=========================================
            '   Total_Operation_Money
            Total_Operation_Money = Frm_Reports_Wholesale_Transactions.Total_Operation_Money.ToString()
            Total_Operation_Gold = Frm_Reports_Wholesale_Transactions.Total_Operation_Gold.ToString()
            Total_Operation_Silver = Frm_Reports_Wholesale_Transactions.Total_Operation_Silver.ToString()
            '=========================================

            '===============================================
            '   Balance_Before_Money
            Balance_Before = Frm_Reports_Wholesale_Transactions.Balance_Before.ToString
            Balance_After = Frm_Reports_Wholesale_Transactions.Balance_After.ToString
            '===============================================

            '===============================================
            '   Balance_Before_Gold
            Balance_Before_Gold = Frm_Reports_Wholesale_Transactions.Balance_Before_Gold.ToString
            Balance_After_Gold = Frm_Reports_Wholesale_Transactions.Balance_After_Gold.ToString
            '===============================================

            '===============================================
            '   Balance_Before_Silver
            Balance_Before_Silver = Frm_Reports_Wholesale_Transactions.Balance_Before_Silver.ToString
            Balance_After_Silver = Frm_Reports_Wholesale_Transactions.Balance_After_Silver.ToString
            '===============================================

            ID = Frm_Reports_Wholesale_Transactions.ID.ToString

            '================== Master Table ==================
            Dim ds2 As DataTable = New DataTable

            ds2.Columns.Add("Name", GetType(String))
            ds2.Columns.Add("Entry_Date", GetType(String))
            ds2.Columns.Add("Warehouse", GetType(String))
            ds2.Columns.Add("Gold_Ounce", GetType(String))

            ds2.Columns.Add("Total_Operation_Money", GetType(String))

            ds2.Columns.Add("Total_Operation_Gold", GetType(String))

            'Total silver
            ds2.Columns.Add("Total_Operation_Silver", GetType(String))

            '=====================================================
            '   Balance_Before_Money
            ds2.Columns.Add("Balance_Before", GetType(String))
            ds2.Columns.Add("Balance_After", GetType(String))
            '=====================================================

            '=================== Balance_Before_Gold ==================
            ds2.Columns.Add("Balance_Before_Gold", GetType(String))
            ds2.Columns.Add("Balance_After_Gold", GetType(String))

            '=================== Balance_Before_Silver ==================
            ds2.Columns.Add("Balance_Before_Silver", GetType(String))
            ds2.Columns.Add("Balance_After_Silver", GetType(String))


            ds2.Columns.Add("ID", GetType(String))

            ds2.Rows.Add(
                Me.Name,
                Entry_Date,
                Warehouse,
                Gold_Ounce,
                Total_Operation_Money,
                Total_Operation_Gold,
                Total_Operation_Silver,
                Balance_Before,
                Balance_After,
                Balance_Before_Gold,
                Balance_After_Gold,
                Balance_Before_Silver,
                Balance_After_Silver,
                ID
            )

            ' As in the first branch, the master table is bound by name after the details DataSet.
            rptDoc.Database.Tables("Wholesale_Main").SetDataSource(ds2)

            CrystalReportViewer1.ReportSource = rptDoc
            CrystalReportViewer1.Refresh() 'Refresh, WHEN Load by click 2 times
            CrystalReportViewer1.RefreshReport() ''Refresh, WHEN Load by click 2 times
            objXrpFilter = rptDoc

        Else
            ' In the fallback, no report is loaded here. The work is passed to the default
            ' instance of Frm_Print_WholeSale_Transaction, which is shown before this form closes.
            Frm_Print_WholeSale_Transaction.receiver = receiver
            Frm_Print_WholeSale_Transaction.WS_ID = WS_ID
            Frm_Print_WholeSale_Transaction.Show()
            Close()
        End If


    End Sub


    Public Sub Export_PDF()

        ' The file name is appended directly to this value, so it must end with a path separator
        ' for the PDF to land inside the folder.
        file_name_dir = Frm_Main.Invoice_Directory

        ' CreateDirectory also creates any missing parent folders.
        If (Not System.IO.Directory.Exists(file_name_dir)) Then
            System.IO.Directory.CreateDirectory(file_name_dir)
        End If


        'for make file name (contains date)
        file_name_dir += "Wholesale" & "_" & Now.ToString("yyyyMMddHHmmss") & ".pdf"


        ' The timestamp is fourteen digits, from year to second, so two exports in the same second
        ' target the same path.
        objXrpFilter.ExportToDisk(CrystalDecisions.[Shared].ExportFormatType.PortableDocFormat, file_name_dir)

    End Sub

    Private Sub Frm_Print_WholeSale_Transaction_Dynamic_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        ' The viewer is detached first so it no longer refers to the report that is closed and
        ' disposed next.
        CrystalReportViewer1.ReportSource = Nothing
        objXrpFilter.Close()
        ' Dispose follows Close, so objXrpFilter must not be used after the form has closed.
        objXrpFilter.Dispose()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        ' Export_PDF relies on Load having stored a report in objXrpFilter.
        Call Export_PDF()

        ' Opens the invoice folder through the shell rather than the exported file itself.
        Process.Start(Frm_Main.Invoice_Directory)

    End Sub

End Class
