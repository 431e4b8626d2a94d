' Displays the Diamonds_Sales_Template rows that match Entry_Date_Time in the
' CR_Diamonds_Template_Sales report. On load a parameterized query fills a DataSet2 table, which
' is wrapped in a DataView and bound to the viewer. Entry_Date_Time must be set before the form
' loads.
Option Explicit On
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Data.SqlClient
Imports System.Configuration

Public Class Frm_Print_Diamonds_Sales_Template1
    Dim objDataView As DataView
    Dim objXrpFilter As CR_Diamonds_Template_Sales = New CR_Diamonds_Template_Sales
    Dim con As SqlConnection


    Public receiver As String
    Public Entry_Date_Time As String

    Private Sub Frm_Print_Diamonds_Sales_Template1_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)

        con = New SqlClient.SqlConnection
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)

        Dim adp = New SqlClient.SqlDataAdapter
        Dim adp_pay = New SqlClient.SqlDataAdapter

        adp.SelectCommand = New SqlClient.SqlCommand
        With adp.SelectCommand
            .Connection = con

            ' select * makes the row shape follow the table's current columns.
            .CommandText = "select * from Diamonds_Sales_Template where Entry_Date_Time=@Entry_Date_Time "
            ' Nothing becomes an empty string, giving an empty report instead of a parameter
            ' error.
            .Parameters.AddWithValue("@Entry_Date_Time", If(Entry_Date_Time, ""))

        End With

        Dim ds As New DataSet2
        ' Fill opens and closes the connection on its own.
        adp.Fill(ds, "Diamonds_Sales_Template1")

        objDataView = New DataView(ds.Tables("Diamonds_Sales_Template1"))

        objXrpFilter.SetDataSource(objDataView)

        CrystalReportViewer1.ReportSource = objXrpFilter

        CrystalReportViewer1.Refresh()
        CrystalReportViewer1.RefreshReport()

    End Sub
End Class
