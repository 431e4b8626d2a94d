' Prints a Crystal Reports report straight to a named printer. The data comes from a
' caller-supplied SQL query run on the connection string in the first appSettings entry. Its rows
' fill a DataSet3 under the table name DS_Name, and that dataset is bound to the report file at
' Frm_Main.Crystal_Report plus CR_Name.
Imports System.Data.SqlClient
Imports System.Configuration
Imports CrystalDecisions.CrystalReports.Engine

Public Class Cls_Print_Control
    Public Shared Function Fn_Print_Direct_CR(sql As String,
                                              DS_Name As String,
                                              CR_Name As String,
                                              Printer_Name As String) As String

        Dim Cnn As New SqlConnection
        Cnn.ConnectionString = ConfigurationManager.AppSettings.Get(0)

        'Get DataSource For Reports
        Dim Da As New SqlDataAdapter
        Da.SelectCommand = New SqlCommand
        Da.SelectCommand.Connection = Cnn
        Da.SelectCommand.CommandText = sql
        Dim DS As New DataSet3
        ' Fill opens the closed connection itself and closes it again afterwards.
        Da.Fill(DS, DS_Name)

        Dim Report_Path As String = Frm_Main.Crystal_Report & CR_Name
        Dim Report = New ReportDocument
        Try
        Report.Load(Frm_Main.Crystal_Report & CR_Name)
        Report.SetDataSource(DS)
        Report.Refresh()

        Dim Default_Printer As New Drawing.Printing.PrinterSettings
        Dim DefaultPageSetting As New Drawing.Printing.PageSettings
        Default_Printer.PrinterName = Printer_Name

        Report.PrintToPrinter(Default_Printer, DefaultPageSetting, False)
        Finally
            Report.Close()
            Report.Dispose()
        End Try
        System.GC.Collect()
        ' The integer 1 is converted to the String "1".
        Return 1

    End Function


End Class
