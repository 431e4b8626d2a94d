' Loads the rows of one payment voucher, picked by Frm_Main.Counter, into a DataView and shows
' them in the form's Crystal Reports viewer. The A4 report layout is chosen by
' Frm_Main.Main_Currency_Label. All eight layout objects are created with the form, and only the
' chosen one is given data. All eight are closed and disposed when the form is disposed. The query
' matches header and detail rows on the same Counter value.
Imports System.Configuration
Imports System.Data.SqlClient
Public Class Frm_Print_Account_PV_A4

    Private objDataView As DataView
    ''' <summary>
    ''' Each of these fields holds the A4 layout for one currency label. The USD layout in
    ''' objXrpFilter also serves any label that no branch below names.
    ''' </summary>
    Dim objXrpFilter As New CR_PV_Manager_EX_A4
    Dim objXrpFilter_EGP As New CR_PV_Manager_EX_A4_EGP
    Dim objXrpFilter_IDR As New CR_PV_Manager_EX_A4_IDR
    Dim objXrpFilter_CAD As New CR_PV_Manager_EX_A4_CAD
    Dim objXrpFilter_AUD As New CR_PV_Manager_EX_A4_AUD
    Dim objXrpFilter_QR As New CR_PV_Manager_EX_A4_QR
    Dim objXrpFilter_R As New CR_PV_Manager_EX_A4_R
    Dim objXrpFilter_ZK As New CR_PV_Manager_EX_A4_ZK
    Dim con As SqlConnection
    Public receiver As String


    Private Sub Frm_Print_Account_PV_A4_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        con = New SqlConnection
        ' The connection string is read by position as the first app setting, so reordering the
        ' config entries changes which database is queried.
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)

        Dim COM_RV As New SqlDataAdapter
        Dim COM_RVm As New SqlDataAdapter
        COM_RV.SelectCommand = New SqlCommand
        COM_RV.SelectCommand.Connection = con
        COM_RV.SelectCommand.CommandText = "select * from 
                        Z_Receipt_Manager Z,Z_Receipt_Details_Manager ZZ
                    Where Z.Counter=@Counter and ZZ.Counter=@Counter 
                    "
        COM_RV.SelectCommand.Parameters.AddWithValue("@Counter", Frm_Main.Counter)
        Dim DS_RV_DATA As New DataSet2
        ' Fill opens and closes the connection by itself, which is why no explicit Open appears.
        ' The rows land in the typed DataSet2 under the table name PV_Cashier_DT.
        COM_RV.Fill(DS_RV_DATA, "PV_Cashier_DT")
        objDataView = New DataView(DS_RV_DATA.Tables("PV_Cashier_DT"))


        ' A label such as "EUR" matches no branch and falls to the Else, which binds the same USD
        ' layout.
        If Frm_Main.Main_Currency_Label = "USD" Then

            objXrpFilter.SetDataSource(objDataView)
            Me.CrystalReportViewer1.ReportSource = objXrpFilter

        ElseIf Frm_Main.Main_Currency_Label = "EGP" Then

            objXrpFilter_EGP.SetDataSource(objDataView)

            Me.CrystalReportViewer1.ReportSource = objXrpFilter_EGP

        ElseIf Frm_Main.Main_Currency_Label = "QR" Then

            objXrpFilter_QR.SetDataSource(objDataView)

            Me.CrystalReportViewer1.ReportSource = objXrpFilter_QR

        ElseIf Frm_Main.Main_Currency_Label = "CAD" Then

            objXrpFilter_CAD.SetDataSource(objDataView)

            Me.CrystalReportViewer1.ReportSource = objXrpFilter_CAD

        ElseIf Frm_Main.Main_Currency_Label = "AUD" Then

            objXrpFilter_AUD.SetDataSource(objDataView)

            Me.CrystalReportViewer1.ReportSource = objXrpFilter_AUD

        ElseIf Frm_Main.Main_Currency_Label = "R" Then

            objXrpFilter_R.SetDataSource(objDataView)

            Me.CrystalReportViewer1.ReportSource = objXrpFilter_R

        ElseIf Frm_Main.Main_Currency_Label = "ZK" Then

            objXrpFilter_ZK.SetDataSource(objDataView)

            Me.CrystalReportViewer1.ReportSource = objXrpFilter_ZK

        ElseIf Frm_Main.Main_Currency_Label = "IDR" Then

            objXrpFilter_IDR.SetDataSource(objDataView)

            Me.CrystalReportViewer1.ReportSource = objXrpFilter_IDR

        Else
            objXrpFilter.SetDataSource(objDataView)
            Me.CrystalReportViewer1.ReportSource = objXrpFilter

        End If

        ' Both refresh calls run only after ReportSource has been set, so the viewer renders the
        ' layout that was just bound.
        CrystalReportViewer1.Refresh()
        CrystalReportViewer1.RefreshReport()

    End Sub

    Private Sub Frm_Print_Account_PV_A4_Disposed(sender As Object, e As EventArgs) Handles Me.Disposed
        ' Every layout is released, including the ones never bound, because each was instantiated
        ' as a field when the form was created.
        For Each rpt As CrystalDecisions.CrystalReports.Engine.ReportDocument In New CrystalDecisions.CrystalReports.Engine.ReportDocument() {objXrpFilter, objXrpFilter_EGP, objXrpFilter_IDR, objXrpFilter_CAD, objXrpFilter_AUD, objXrpFilter_QR, objXrpFilter_R, objXrpFilter_ZK}
            rpt.Close()
            rpt.Dispose()
        Next
    End Sub
End Class
