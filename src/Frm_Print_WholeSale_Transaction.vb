' Shows a wholesale transaction report, choosing the query and the report layout from the
' caller-set receiver field and Frm_Main.Business_Name. When receiver is "Details", it runs the
' SQL text held in Frm_Reports_Wholesale_Transcations_Details.sql_Print into a WholeSale_Details
' table and binds the detailed layout. Any other receiver loads the single transaction given by
' WS_ID into a WholeSale table. For that case, the business name "Velsario Quadarix" gets the A5
' layout and every other name gets the standard one. All three report objects are created with the
' form and released together in the Disposed handler.
Imports CrystalDecisions.CrystalReports.Engine
Imports System.IO.Ports
Imports System.Configuration
Imports System.Data
Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports SyriLix.Frm_Main
Imports SyriLix.Cls_Other_Functions
Imports SyriLix.Frm_Reports_Wholesale_Transcations_Details

Public Class Frm_Print_WholeSale_Transaction
    Dim objDataView As DataView
    ''' <summary>
    ''' All three layouts are built when the form is created, though Load binds only one of them.
    ''' </summary>
    Dim objXrpFilter As New CR_WholeSale
    Dim objXrpFilter_Velsario_Quadarix As New CR_WholeSales_Velsario_Quadarix_A5
    Dim objXrpFilter_Detailed_Report As New CR_WholeSales_Detailed_Report
    Dim con As SqlConnection 'Connection Name
    ''' <summary>
    ''' Both are read only in Load; WS_ID is used only when receiver is not "Details".
    ''' </summary>
    Public receiver, WS_ID As String
    Private Sub Frm_Print_WholeSale_Transaction_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)

        con = New SqlClient.SqlConnection

        ''Connection to DB
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)

        Dim daSA As New SqlDataAdapter
        Dim dsSA As New SqlDataAdapter

        'Sql Statement For Report
        daSA.SelectCommand = New SqlCommand

        daSA.SelectCommand.Connection = con

        ' The three receiver tests must agree: "Details" selects the shared query, fills
        ' WholeSale_Details and binds the detailed layout, and anything else takes the WS_ID path
        ' in all three places.
        If receiver = "Details" Then
            daSA.SelectCommand.CommandText = Frm_Reports_Wholesale_Transcations_Details.sql_Print
        Else
            ' Lines are linked to their header by WS_ID and the header to the client by C_ID,
            ' while Display is unjoined. Only lines with Delete_Flag '0' are returned.
            daSA.SelectCommand.CommandText = "SELECT WholeSale_Details.Description, WholeSale_Details.Stock_Type, WholeSale_Details.Weight, WholeSale_Details.Weight_995, WholeSale_Details.Labor, WholeSale_Details.Total_Labor, WholeSale_Details.Stone_Type, 
                  WholeSale_Details.Transaction_Type, WholeSale_Details.Gold_Factor, WholeSale_Details.loss, WholeSale_Main.ID, WholeSale_Main.Total_Labor AS TOTAL_MONEY, WholeSale_Main.Total_Weight AS TOTAL_GOLD, Display.Logo_Small, 
                  Display.Logo_Big, Display.Line1, Display.Line2, Display.Line3, Display.Consignment_Line1, Display.Consignment_Line2, Clients.Name, Clients.Account_Balance, Clients.Mobile, Clients.Email, Clients.Address, 
                  Clients.Account_Balance_Gold,  WholeSale_Main.Entry_Date
from WholeSale_Details ,WholeSale_Main ,Clients  ,Display 
            Where CLients.ID=WholeSale_Main.C_ID and WholeSale_Details.WS_ID=WholeSale_Main.ID
and WholeSale_Main.ID=@WS_ID and WholeSale_Details.Delete_Flag='0'

            "
            ' An empty string stands in when WS_ID is Nothing, so the parameter always carries a
            ' value.
            daSA.SelectCommand.Parameters.AddWithValue("@WS_ID", If(WS_ID, String.Empty))
        End If

        If receiver = "Details" Then
            Dim ds As New DataSet3
            ' DataSet3 holds separate WholeSale_Details and WholeSale tables, and the DataView
            ' wraps whichever table this branch filled.
            daSA.Fill(ds, "WholeSale_Details") '1 Dt 1 Table
            objDataView = New DataView(ds.Tables("WholeSale_Details"))
        Else
            Dim ds As New DataSet3
            daSA.Fill(ds, "WholeSale") '1 Dt 1 Table
            objDataView = New DataView(ds.Tables("WholeSale"))

        End If

        If receiver = "Details" Then
            objXrpFilter_Detailed_Report.SetDataSource(objDataView)
            CrystalReportViewer1.ReportSource = objXrpFilter_Detailed_Report
        Else
            ' Only an exact match on the business name selects the A5 layout; every other value
            ' falls through to the standard one.
            If Frm_Main.Business_Name = "Velsario Quadarix" Then
                objXrpFilter_Velsario_Quadarix.SetDataSource(objDataView)
                CrystalReportViewer1.ReportSource = objXrpFilter_Velsario_Quadarix

            Else

                objXrpFilter.SetDataSource(objDataView)
                CrystalReportViewer1.ReportSource = objXrpFilter

            End If

        End If

        CrystalReportViewer1.Refresh()
        CrystalReportViewer1.RefreshReport()

    End Sub

    ''' <summary>
    ''' Closes and disposes all three report objects, whether or not Load bound them.
    ''' </summary>
    Private Sub Frm_Print_WholeSale_Transaction_Disposed(sender As Object, e As EventArgs) Handles Me.Disposed
        objXrpFilter.Close()
        objXrpFilter.Dispose()
        objXrpFilter_Velsario_Quadarix.Close()
        objXrpFilter_Velsario_Quadarix.Dispose()
        objXrpFilter_Detailed_Report.Close()
        objXrpFilter_Detailed_Report.Dispose()
    End Sub
End Class
