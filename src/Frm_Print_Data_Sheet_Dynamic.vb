' Shows an item data sheet report filtered by warehouse, exports it to a PDF named after the item
' barcode, and emails that PDF to every address stored in email_library. The Load handler loads
' the report file and binds it to the query result. Export_To_PDF writes the file and records its
' path in file_name_dir. Send_Email reads that path, so it depends on a successful export having
' run first, which Button2 enforces. The caller sets Warehouse and Barcode before the form loads.
Imports System.Configuration
Imports System.Data.SqlClient
Imports System.IO

Public Class Frm_Print_Data_Sheet_Dynamic

    Dim con As SqlConnection
    Public receiver As String
    Dim objDataView As DataView
    Dim objXrpFilter As New CrystalDecisions.CrystalReports.Engine.ReportDocument
    Public file_name_dir As String
    Public Warehouse As String
    Public Barcode As String
    Dim sql As String
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter


    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        Export_To_PDF()

        Process.Start(Frm_Main.Invoice_Directory)


        Exit Sub
    End Sub

    Function Export_To_PDF() As Boolean
        file_name_dir = Frm_Main.Invoice_Directory

        If Not System.IO.Directory.Exists(file_name_dir) Then
            System.IO.Directory.CreateDirectory(file_name_dir)
        End If

        ' The file name depends only on Barcode, so exporting the same item again reuses the same
        ' path. Invoice_Directory must end with a separator.
        file_name_dir += "DataSheet_" & Barcode & ".pdf"

        Dim CRExportOptions As CrystalDecisions.Shared.ExportOptions
        Try
            'Create an instance of DiskFileDestinationOptions object and set the disk file name and format
            Dim CRDiskFileDestinationOptions As New CrystalDecisions.Shared.DiskFileDestinationOptions()
            Dim CRFormatTypeOptions As New CrystalDecisions.Shared.PdfRtfWordFormatOptions()
            CRDiskFileDestinationOptions.DiskFileName = file_name_dir
            'Get the ExportOptions from the ReportDocument

            CRExportOptions = objXrpFilter.ExportOptions
            With CRExportOptions
                .ExportDestinationType = CrystalDecisions.Shared.ExportDestinationType.DiskFile
                .ExportFormatType = CrystalDecisions.Shared.ExportFormatType.PortableDocFormat
                .DestinationOptions = CRDiskFileDestinationOptions
                .FormatOptions = CRFormatTypeOptions
            End With
            'Export the report
            objXrpFilter.Export()
            Return True
        Catch ex As Exception
            ' Export errors are only shown, not rethrown; Button2 checks the returned False before
            ' sending the email.
            Cls_Other_Functions.LocalizedMsgBox(ex.ToString)
        End Try
        ' Reached only after the catch block, which tells Button2 not to send anything.
        Return False
    End Function

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        If Not Export_To_PDF() Then Exit Sub
        Send_Email()
    End Sub
    Sub Send_Email()
        ' The email is sent with this subject and an empty body, with the PDF as its only content.
        Dim subject As String = Frm_Main.Sender_ID + " - Item Data Sheet For " + Barcode
        sql = "Select Email from email_library "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim ds1 As New DataTable
        Try
            ' The connection is opened by hand, so Fill leaves it open and the Finally block is
            ' what closes it, even when the query fails.
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(ds1)
        Finally
            con.Close()
        End Try

        Dim x As Integer = 0

        Dim send_failed As Boolean = False

        ' Each address is tried on its own, so one failed send does not skip the rest.
        Do While x < ds1.Rows.Count
            Try
                ' The first column of each row is used as the recipient address, and every
                ' recipient gets the file written by the last export.
                C_Send_Email.Fn_Send_Email("1", subject, "", file_name_dir, ds1.Rows(x).ItemArray(0).ToString())
            Catch ex As Exception
                send_failed = True
                Cls_Other_Functions.LocalizedMsgBox(ex.ToString)
            End Try
            x = x + 1
        Loop

        ' An empty table skips the loop entirely, and this message then keeps the form open.
        If ds1.Rows.Count = 0 Then
            Cls_Other_Functions.LocalizedMsgBox("No email addresses found in email_library.")
            Exit Sub
        End If

        ' The form closes only when every email went out.
        If send_failed Then Exit Sub
        Me.Close()
    End Sub

    Private Sub Frm_Print_Data_Sheet_Dynamic_Load(sender As Object, e As EventArgs) Handles Me.Load

        ' Apply language and theme settings
        Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        Cls_Other_Functions.ApplyHoverTranslations(Me)
        con = New SqlConnection()
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)


        ' The report file is loaded before any data exists, and the Location value must end with a
        ' separator because the names are joined directly.
        objXrpFilter.Load(Frm_Main.ds_CrystalReports.Rows(0).Item("Location") + Frm_Main.ds_CrystalReports.Rows(0).Item("Item_Data_Sheet"))

        Dim SDA As New SqlDataAdapter
        Dim dbDataSet As New DataSet3
        Dim command As New SqlCommand
        SDA.SelectCommand = command
        SDA.SelectCommand.Connection = con


        ' Display is joined with no condition, so its columns are repeated on every item row.
        SDA.SelectCommand.CommandText = "SELECT  * From Z_Item_Details_Sheet,
                    Display where Warehouse=@Warehouse
                    "
        ' A Nothing warehouse is sent as an empty string, which filters on Warehouse = '' instead
        ' of passing a database null.
        SDA.SelectCommand.Parameters.AddWithValue("@Warehouse", If(Warehouse, ""))

        dbDataSet.Clear()
        SDA.Fill(dbDataSet, "Z_Item_Details_Sheet")


        objDataView = New DataView(dbDataSet.Tables("Z_Item_Details_Sheet"))
        objXrpFilter.SetDataSource(objDataView)


        CrystalReportViewer1.ReportSource = objXrpFilter

        CrystalReportViewer1.Refresh()
        CrystalReportViewer1.RefreshReport()
    End Sub

    Private Sub Frm_Print_Data_Sheet_Dynamic_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ' The viewer is detached before the document is closed and disposed, so it no longer
        ' refers to a released report.
        CrystalReportViewer1.ReportSource = Nothing
        objXrpFilter.Close()
        objXrpFilter.Dispose()
    End Sub
End Class
