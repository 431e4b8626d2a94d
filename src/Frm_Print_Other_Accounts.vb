' Shows every Z_Clients row in an on-screen report viewer. Load fills the table, binds it to the
' report component placed on the form and gives that component to the viewer. No filter or
' parameter is used.
Imports System.Data.SqlClient
Imports System.Configuration
Imports System
Imports System.Drawing.Printing


Public Class Frm_Print_Other_Accounts
    Dim objDataView As DataView
    Dim con As SqlConnection
    Public receiver As String
    Private Sub Frm_Print_Other_Accounts_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Call Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)
        Call SyriLix.ControlCustomizer.LayoutConfigFromMain(Me)


        con = New SqlClient.SqlConnection
        con.ConnectionString = ConfigurationManager.AppSettings.Item(0)

        Dim sqlCom As New SqlClient.SqlDataAdapter
        Dim da As New SqlClient.SqlDataAdapter

        sqlCom.SelectCommand = New SqlClient.SqlCommand
        sqlCom.SelectCommand.Connection = con
        sqlCom.SelectCommand.CommandText = "select * from Z_Clients "
        Dim ds As New DataSet2
        ' The name passed to Fill is the key the next line reads the table back by, so the two
        ' must match.
        sqlCom.Fill(ds, "Z_Clients")

        objDataView = New DataView(ds.Tables("Z_Clients"))
        CR_Other_Accounts1.SetDataSource(objDataView)
        ' Uses the CR_Other_Accounts1 source set in the designer, so the viewer shows the
        ' other accounts report.
        CrystalReportViewer1.ReportSource = CR_Other_Accounts1
        CrystalReportViewer1.Refresh()
        CrystalReportViewer1.RefreshReport()
    End Sub

    Private Sub CR_Other_Accounts1_InitReport(sender As Object, e As EventArgs) Handles CR_Other_Accounts1.InitReport

    End Sub
End Class
