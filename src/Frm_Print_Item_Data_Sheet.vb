' Shows an item data sheet report for the warehouse in Warehouse and lets the user save it as a
' PDF, or save it and mail it to every address in email_library. The caller sets Warehouse and
' Barcode before the form loads: Warehouse filters the data, while Barcode names the PDF and the
' email subject. Export_To_PDF writes the file and records its path in file_name_dir, which
' Send_Email attaches, so the export must come first. The report object is closed and disposed
' when the form is disposed.
Imports System.Data.SqlClient
Imports System.Configuration

Public Class Frm_Print_Item_Data_Sheet
    Dim objDataView As DataView
    Dim objXrpFilter As New CR_Item_Data_Sheet

    Dim con As SqlConnection
    Public Warehouse As String
    Public Barcode As String

    ''' <summary>
    ''' Used only by Send_Email, where they hold the query against email_library.
    ''' </summary>
    Dim sql As String
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter

    Private file_name_dir As String

    Private Sub Frm_Print_Item_Data_Sheet_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Call Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)
        Call ControlCustomizer.LayoutConfigFromMain(Me)
        Call Cls_Other_Functions.ApplyHoverTranslations(Me)

        con = New SqlClient.SqlConnection
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)


        Dim ds As New DataSet3
        Dim da, da_1 As New SqlClient.SqlDataAdapter

        da.SelectCommand = New SqlClient.SqlCommand
        da.SelectCommand.Connection = con

        ' The comma join has no condition linking the two tables, so every sheet row is paired
        ' with every Display row before the warehouse filter applies.
        da.SelectCommand.CommandText = "SELECT  * From Z_Item_Details_Sheet,
                    Display where Warehouse=@Warehouse
                    "
        ' A Nothing warehouse is sent as an empty string.
        da.SelectCommand.Parameters.AddWithValue("@Warehouse", If(Warehouse, ""))
        ds.Clear()
        da.Fill(ds, "Z_Item_Details_Sheet")
        objDataView = New DataView(ds.Tables("Z_Item_Details_Sheet"))
        objXrpFilter.SetDataSource(objDataView)

        CrystalReportViewer1.ReportSource = objXrpFilter
        CrystalReportViewer1.Refresh()
        Me.CrystalReportViewer1.RefreshReport()

    End Sub

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        Export_To_PDF()

        System.Diagnostics.Process.Start(Frm_Main.Invoice_Directory)
    End Sub

    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click
        ' The PDF is exported first so that Send_Email attaches the file just written; a failed
        ' export sends nothing.
        If Export_To_PDF() Then
            Send_Email()
        End If

    End Sub

    Sub Send_Email()

        ' The subject is the sender name plus the barcode; the body is left empty.
        Dim para_2 = Frm_Main.Sender_ID & " - Item Data Sheet For " & Barcode

        sql = "Select Email from email_library "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)

        Dim dt As New DataTable

        con.Open()
        Try
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
        Finally
            con.Close()
        End Try

        Dim m As Integer = 0

        ' An empty email_library sends nothing; a failed send is reported and the remaining
        ' addresses are still tried.
        Do While m < dt.Rows.Count
            Try
                ' Column 0 of each row is the Email column selected above, and file_name_dir is
                ' the PDF that Export_To_PDF wrote just before.
                Call C_Send_Email.Fn_Send_Email("1", para_2, "", file_name_dir, dt.Rows(m).ItemArray(0).ToString)
            Catch ex As Exception
                Cls_Other_Functions.LocalizedMsgBox(ex.ToString)
            End Try

            m = m + 1
        Loop

        ' The form closes once the loop ends, whether or not any send succeeded.
        Me.Close()

    End Sub

    Function Export_To_PDF() As Boolean
        file_name_dir = Frm_Main.Invoice_Directory
        If Not System.IO.Directory.Exists(file_name_dir) Then
            System.IO.Directory.CreateDirectory(file_name_dir)
        End If
        ' No separator is added, so Invoice_Directory must end with one. The same barcode always
        ' gives the same name; for example, barcode 123 yields DataSheet_123.pdf.
        file_name_dir &= "DataSheet_" & Barcode & ".pdf"

        ' The function returns True only when Export completes without throwing. Any exception is
        ' shown and False is returned instead.
        Try

            Dim objExportOptions As CrystalDecisions.Shared.ExportOptions
            Dim objDiskFileDestinationOptions As New CrystalDecisions.Shared.DiskFileDestinationOptions()
            Dim objFormatOptions As New CrystalDecisions.Shared.PdfRtfWordFormatOptions()

            objDiskFileDestinationOptions.DiskFileName = file_name_dir

            objExportOptions = objXrpFilter.ExportOptions

            With objExportOptions
                .ExportDestinationType = CrystalDecisions.Shared.ExportDestinationType.DiskFile
                .ExportFormatType = CrystalDecisions.Shared.ExportFormatType.PortableDocFormat
                .DestinationOptions = objDiskFileDestinationOptions
                .FormatOptions = objFormatOptions
            End With

            objXrpFilter.Export()
            Return True

        Catch ex As Exception
            Call Cls_Other_Functions.LocalizedMsgBox(ex.ToString)
        End Try
        Return False
    End Function

    Private Sub Frm_Print_Item_Data_Sheet_Disposed(sender As Object, e As EventArgs) Handles MyBase.Disposed
        ' Releases the report engine resources that objXrpFilter has held for the form's lifetime.
        objXrpFilter.Close()
        objXrpFilter.Dispose()
    End Sub

End Class
