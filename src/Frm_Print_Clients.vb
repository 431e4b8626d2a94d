' Shows the full client list in the viewer and chooses between the standard and gold report
' layouts by the Frm_Main.Client995 flag. Both report objects are created with the form, whichever
' one is used, and both are released when the form closes.
Imports System.Configuration
Imports System.Data.SqlClient

Public Class Frm_Print_Clients
    Dim objDataView As DataView
    Public receiver As String
    Dim objXrpFilter As New CR_Clients()
    Dim objXrpFilter_Gold As New CR_Clients_Gold()
    Private Sub Frm_Print_Clients_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)

        Dim con As New SqlConnection
        con.ConnectionString =ConfigurationManager.AppSettings.Get(0)
        Dim da As New SqlDataAdapter()
        Dim da1 As New SqlDataAdapter()

        da.SelectCommand = New SqlCommand
        da.SelectCommand.Connection = con
        da.SelectCommand.CommandText = "select * from Z_Clients "

        Dim ds As New DataSet2()

        da.Fill(ds, "Z_Clients")
        objDataView = New DataView(ds.Tables("Z_Clients"))

        ' Only a flag that trims to exactly "1" selects the gold layout; any other value,
        ' including a blank one, uses the standard layout.
        If Frm_Main.Client995.Trim = "1" Then 'gold
            objXrpFilter_Gold.SetDataSource(objDataView)

            Me.CrystalReportViewer1.ReportSource = objXrpFilter_Gold
        Else
            objXrpFilter.SetDataSource(objDataView)

            Me.CrystalReportViewer1.ReportSource = objXrpFilter
        End If

        Me.CrystalReportViewer1.Refresh()
        Me.CrystalReportViewer1.RefreshReport()
    End Sub

    Private Sub Frm_Print_Clients_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        ' Detaching the viewer first releases its hold on the report before both objects, shown or
        ' not, are closed and disposed.
        CrystalReportViewer1.ReportSource = Nothing
        objXrpFilter.Close()
        objXrpFilter.Dispose()
        objXrpFilter_Gold.Close()
        objXrpFilter_Gold.Dispose()
    End Sub
End Class
