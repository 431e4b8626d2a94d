' Shows the materials given out for one manufacturing order on one entry date in an on-screen
' report viewer. Callers set MO_ID and Entry_Date before the form loads. Load queries the detail
' rows joined to their order, binds them to the report and hands it to the viewer. The Disposed
' handler releases the report when the form goes away.
Imports Seagull.BarTender.Print
Imports System.Data.SqlClient
Imports System.Configuration
Imports System
Imports System.Drawing.Printing


Public Class Frm_Print_Manufacturing_Giving_Slip
    Dim objDataView As DataView
    Dim objXrpFilter As New CR_Manufacturing_Giving_Slip
    Dim con As SqlConnection
    Public receiver As String
    Public Entry_Date As String
    Public MO_ID As String
    Private Sub Frm_Print_Manufacturing_Giving_Slip_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Call Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)
        Call SyriLix.ControlCustomizer.LayoutConfigFromMain(Me)

        con = New SqlClient.SqlConnection
        con.ConnectionString = ConfigurationManager.AppSettings.Item(0)

        Dim sqlCom As New SqlClient.SqlDataAdapter
        Dim da As New SqlClient.SqlDataAdapter

        sqlCom.SelectCommand = New SqlClient.SqlCommand
        sqlCom.SelectCommand.Connection = con
        ' Only detail rows whose delete_Flag is '0' are kept.
        sqlCom.SelectCommand.CommandText = "select * 
                from Manufacturing_Giving_Details MD,Manufacturing M
                where M.ID=MD.MO_ID
                and MD.Entry_Date=@Entry_Date and M.ID=@MO_ID and Md.delete_Flag='0' "
        ' Unset fields are sent as empty strings, so each parameter carries a value and the filter
        ' then compares against empty text.
        sqlCom.SelectCommand.Parameters.AddWithValue("@Entry_Date", If(Entry_Date, ""))
        sqlCom.SelectCommand.Parameters.AddWithValue("@MO_ID", If(MO_ID, ""))
        Dim ds As New DataSet2
        sqlCom.Fill(ds, "Manufacturing_Giving")

        objDataView = New DataView(ds.Tables("Manufacturing_Giving"))
        objXrpFilter.SetDataSource(objDataView)
        CrystalReportViewer1.ReportSource = objXrpFilter
        CrystalReportViewer1.Refresh()
        CrystalReportViewer1.RefreshReport()

    End Sub

    ''' <summary>
    ''' The viewer keeps using the report while the form is open, so it is closed and disposed only
    ''' here, not at the end of Load.
    ''' </summary>
    Private Sub Frm_Print_Manufacturing_Giving_Slip_Disposed(sender As Object, e As EventArgs) Handles MyBase.Disposed
        If objXrpFilter IsNot Nothing Then
            objXrpFilter.Close()
            objXrpFilter.Dispose()
        End If
    End Sub

End Class
