' On load, this form builds a summary of a single purchase order and shows it in a Crystal report
' viewer. It queries the order's header values and supplier name, plus per-category sums of detail
' quantity and gold weight, into a typed dataset. A DataView over that table becomes the data
' source of a report file loaded from a configured folder. PO_ID must be set before the form
' loads, because it feeds the query parameter. On close, the viewer is detached and the report is
' closed and disposed.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Drawing.Color


Public Class Frm_Print_PO_Gold_Summary
    Private objDataView As DataView
    Private objXrpFilter As New ReportDocument
    Dim con As SqlClient.SqlConnection
    Public receiver As String
    Public PO_ID As String
    Private Sub Frm_Print_PO_Gold_Summary_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        con = New SqlClient.SqlConnection
        con.ConnectionString = System.Configuration.ConfigurationManager.AppSettings.Get(0) 'Instantiating the Connection
        Dim da As New SqlClient.SqlDataAdapter
        Dim dg As New SqlClient.SqlDataAdapter

        da.SelectCommand = New SqlClient.SqlCommand
        da.SelectCommand.Connection = con
        ' Only detail rows whose delete_flag is '0' are counted. Grouping by the header columns
        ' plus Category gives one row per category, so an order with two categories yields two
        ' rows that repeat the same header totals.
        da.SelectCommand.CommandText = "SELECT  Purchase_Order.PO_Type,Purchase_Order.Entry_Date,
Purchase_Order.Total_Cost_Price AS PO_TOTAL_COST, 
Purchase_Order.Total_Selling_Price AS PO_TOTAL_SELLING, 
Purchase_Order.Total_Labor_Cost_Price,
Purchase_Order.Supplier_Invoice, 
 Purchase_Order.Remarks AS PO_REMARKS,
Purchase_Order.PO_ID AS PO_ID, Purchase_Order_Details.Category,Sum(Purchase_Order_Details.Qty) as Qty ,
Sum(Purchase_Order_Details.Weight_Gold) as Weight_Gold,S.Name 
FROM     Purchase_Order INNER JOIN
                  Purchase_Order_Details ON Purchase_Order.PO_ID = Purchase_Order_Details.PO_ID, Suppliers S
                Where Purchase_Order.PO_ID=@PO_ID and Purchase_Order_Details.delete_flag='0' and S.ID=Purchase_Order.S_ID
				Group by Purchase_Order.PO_Type, Purchase_Order.Total_Cost_Price , 
Purchase_Order.Total_Selling_Price , Purchase_Order.Total_Labor_Cost_Price, 
Purchase_Order.Supplier_Invoice, 
                  Purchase_Order.Remarks , Purchase_Order.PO_ID , Purchase_Order_Details.Category,Purchase_Order.Entry_Date,S.Name
"
        ' A Nothing PO_ID is sent as an empty string, not as a null parameter.
        da.SelectCommand.Parameters.AddWithValue("@PO_ID", If(PO_ID, ""))
        Dim ds2 As New DataSet2
        ds2.Clear()
        ' The connection is never opened here; Fill opens the closed connection itself and closes
        ' it again afterwards.
        da.Fill(ds2, "Purchase_Order")

        objDataView = New DataView(ds2.Tables("Purchase_Order"))

        ' The folder comes from the first row of ds_CrystalReports and is joined to the file name
        ' with no separator, so the stored Location must end with one.
        objXrpFilter.Load((Frm_Main.ds_CrystalReports.Rows(0).Item("Location") + "CR_PO_Gold_Summary.rpt"))

        objXrpFilter.SetDataSource(objDataView)

        CrystalReportViewer1.ReportSource = objXrpFilter
        CrystalReportViewer1.Refresh()
        CrystalReportViewer1.RefreshReport()
    End Sub

    Private Sub Frm_Print_PO_Gold_Summary_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ' The viewer drops its reference before the report document is closed and disposed.
        CrystalReportViewer1.ReportSource = Nothing
        objXrpFilter.Close()
        objXrpFilter.Dispose()
    End Sub
End Class
