' Shows a branch-transfer report in a viewer, with the query chosen in Load from public fields
' that the caller sets before showing the form. The rows pass through a DataSet3 table and a
' DataView into a report object held in a field. That object is created with the form and is
' detached and disposed in FormClosed.
Imports CrystalDecisions.CrystalReports.Engine
Imports System.IO.Ports
Imports System.Configuration
Imports System.Data
Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports SyriLix.Frm_Main
Imports SyriLix.Frm_Reports_Transfer_Logs
Imports SyriLix.Cls_Other_Functions

''' <summary>
''' Shows branch transfers for one destination, or every transfer when TO_ID is "ALL". With Gems_Flag
''' "1" it shows the gems transfer of that TO_ID.
''' </summary>
Public Class Frm_Print_Transfer_Branch

    Private sql As String

    Private cmd As SqlCommand
    Private adp As SqlDataAdapter


    Dim objDataView As DataView
    Dim objXrpFilter As New CR_Transfer_Between_Branches 'Report Name
    Dim con As SqlConnection 'Connection Name
    ''' <summary>
    ''' Read only in Load, so they must be assigned before the form is shown.
    ''' </summary>
    Public receiver, TL_ID, TO_ID, Gems_Flag As String
    Private Sub Frm_Print_Transfer_Branch_Load(sender As Object, e As EventArgs) Handles MyBase.Load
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
        ' Allows the query up to 500 seconds before it times out.
        daSA.SelectCommand.CommandTimeout = 500
        ' The "ALL" test comes first, so TO_ID "ALL" with Gems_Flag "1" still runs the SQLREPORT
        ' text.
        If TO_ID = "ALL" Then
            daSA.SelectCommand.CommandText = Frm_Reports_Transfer_Logs.SQLREPORT
        ElseIf Gems_Flag = "1" Then
            ' A gems transfer's lines are in Transfer_Branch_Log_Gems, under its own TO_ID.
            daSA.SelectCommand.CommandText = "select * from Transfer_Branch_Log_Gems ,Display where TO_ID =@TO_ID "
            daSA.SelectCommand.Parameters.AddWithValue("@TO_ID", If(TO_ID, String.Empty))
        Else
            ' Display is listed with no join condition, so each matching log row is repeated once
            ' per Display row.
            daSA.SelectCommand.CommandText = "select *
                     from 
                        Transfer_Branch_Log  ,Display  where 
                         TO_ID =@TO_ID 
                    
                        "
            ' Passing an empty string when TO_ID is Nothing gives the parameter a value even if
            ' the caller never set the field.
            daSA.SelectCommand.Parameters.AddWithValue("@TO_ID", If(TO_ID, String.Empty))

        End If

        Dim ds As New DataSet3
        ' Every branch fills the same table name, so one report layout serves all three queries.
        daSA.Fill(ds, "Transfer_Warehouses") '1 Dt 1 Table
        objDataView = New DataView(ds.Tables("Transfer_Warehouses"))

        objXrpFilter.SetDataSource(objDataView)

        CrystalReportViewer1.ReportSource = objXrpFilter
        CrystalReportViewer1.Refresh()
        CrystalReportViewer1.RefreshReport()

    End Sub

    Private Sub Frm_Print_Transfer_Branch_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        CrystalReportViewer1.ReportSource = Nothing
        objXrpFilter.Close()
        objXrpFilter.Dispose()
    End Sub
End Class
