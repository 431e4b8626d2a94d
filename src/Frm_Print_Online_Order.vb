' Shows one online order as a Crystal report and saves it as a PDF or Word file in the invoice
' folder. On load the form reads the order's header, detail lines and client into a typed dataset
' and binds the report document to that data. Both export routines reuse the bound document, so
' they depend on Load having run first. The PDF export runs a second query to name the file after
' the client, while the Word export builds its name from the order ID and the current time; each
' button then opens the invoice folder, and the document is released when the form is disposed.
Imports System.Data.SqlClient
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Public Class Frm_Print_Online_Order
    ''' <summary>
    ''' The caller sets O_ID before showing the form, and both queries use it to select the order; a
    ''' Nothing value goes to SQL as an empty string rather than as null.
    ''' </summary>
    Public O_ID, Email, receiver, Gift As String
    Dim file_name_dir As String
    Dim objDataView As DataView
    ''' <summary>
    ''' Load, both exports and Disposed share this report document; it is loaded once and exported
    ''' in place.
    ''' </summary>
    Dim objXrpFilter As New ReportDocument
    Dim con As SqlConnection
    Dim sql As String
    Dim DID As String
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter
    Private Sub Frm_Print_Online_Order_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Apply language, layout, and hover translations consistently
        SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        Cls_Other_Functions.ApplyHoverTranslations(Me)

        con = New SqlConnection
        ' The connection string is taken from the first appSettings entry by position, so the
        ' order of entries in the config file matters.
        con.ConnectionString = System.Configuration.ConfigurationManager.AppSettings.Item(0)
        Dim adp As New SqlDataAdapter
        Dim adp2 As New SqlDataAdapter
        adp.SelectCommand = New SqlCommand
        adp.SelectCommand.Connection = con

        ' The join yields one row per detail line, and each row repeats the order header and
        ' client columns; an order without detail lines returns no rows at all.
        adp.SelectCommand.CommandText = "SELECT Online_Order_Main.ID, Online_Order_Main.Entry_Date, Online_Order_Main.Status,
Online_Order_Main.Source, Online_Order_Main.Total, Online_Order_Main.Payment_method, 
Online_Order_Main.C_ID, 
                  Online_Order_Main.Delivery_Company, 
				  Online_Order_Main.Package_Color, Online_Order_Main.Website_Order_Number, 
				  Online_Order_Main.Remarks, Online_Order_Details.Barcode, Online_Order_Details.Item_Type, 
                  Online_Order_Details.Note, Online_Order_Details.Price, Online_Order_Details.Carat, Online_Order_Details.Color, 
				  Online_Order_Details.Size, Online_Order_Details.Image_DB, Clients.Name, Clients.Account_Balance, Clients.Mobile, 
                  Clients.Email, Clients.Address,Online_Order_Main.Other1,Online_Order_Main.Other2,Online_Order_Main.Delivery_Charge,
                    Online_Order_Details.Description,Online_Order_Details.chain_type,Online_Order_Details.discount_flag
FROM     Online_Order_Main , Clients , Online_Order_Details
Where Online_Order_Main.C_ID = Clients.ID and 
                  Online_Order_Details.O_ID=Online_Order_Main.ID and  Online_Order_Main.ID=@O_ID
                    "
        adp.SelectCommand.Parameters.AddWithValue("@O_ID", If(O_ID, ""))
        Dim ds1 As New DataSet3
        ' Fill loads the rows into the DataSet3 table named OnlineOrders, and the DataView and the
        ' report read from that table.
        adp.Fill(ds1, "OnlineOrders")
        objDataView = New DataView(ds1.Tables("OnlineOrders"))
        ' The path is built by plain string concatenation, so the Location value in the first row
        ' of the report settings table must end with a path separator.
        objXrpFilter.Load(Frm_Main.ds_CrystalReports.Rows(0).Item("Location") + "CR_Online_Order.rpt")
        objXrpFilter.SetDataSource(objDataView)
        CrystalReportViewer1.ReportSource = objXrpFilter
        CrystalReportViewer1.Refresh()
        CrystalReportViewer1.RefreshReport()
    End Sub

    ''' <summary>
    ''' Releases the report document that Load loaded, once the form is gone.
    ''' </summary>
    Private Sub Frm_Print_Online_Order_Disposed(sender As Object, e As EventArgs) Handles MyBase.Disposed
        objXrpFilter.Close()
        objXrpFilter.Dispose()
    End Sub

    ''' <summary>
    ''' The folder is opened even when the export failed or stopped early because no data was found.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Export_PDF()
        Process.Start(Frm_Main.Invoice_Directory)
    End Sub
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Export_Word()
        Process.Start(Frm_Main.Invoice_Directory)
    End Sub
    ''' <summary>
    ''' Exports the bound report to a PDF named after the order's client, and stops before exporting
    ''' when no client row is found.
    ''' </summary>
    Sub Export_PDF()
        file_name_dir = Frm_Main.Invoice_Directory
        If Not System.IO.Directory.Exists(file_name_dir) Then
            System.IO.Directory.CreateDirectory(file_name_dir)
        End If

        ' The joins match those of the report query, so a name is found only if the order has at
        ' least one detail line; every row carries the same name and only the first is used.
        sql = "Select Name  FROM Online_Order_Main , Clients , Online_Order_Details
        Where Online_Order_Main.C_ID = Clients.ID and 
         Online_Order_Details.O_ID=Online_Order_Main.ID and  Online_Order_Main.ID=@O_ID "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@O_ID", If(O_ID, ""))
        adp = New SqlDataAdapter(cmd)
        Dim dp As New DataTable
        ' The Finally closes the shared connection even when the query throws, so the connection
        ' is not left open for the next export.
        Try
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dp)
        Finally
            con.Close()
        End Try
        ' With no matching row nothing is exported. Name here is
        ' the form's own Name property.
        If dp.Rows.Count = 0 Then
            LocalizedMsgBox("No data to export.")
            Exit Sub
        End If
        Name = dp.Rows(0).Item("Name").ToString()
        ' Each invalid file-name character becomes an underscore, so a client named A/B gives
        ' A_B.pdf. The name is appended directly to the folder path, so that path must end with a
        ' separator, and orders from the same client get the same file name.
        file_name_dir += String.Join("_", Name.Split(System.IO.Path.GetInvalidFileNameChars())) & ".pdf"
        Try
            Dim CrExportOptions As ExportOptions
            Dim CrDiskFileDestinationOptions As New DiskFileDestinationOptions()
            Dim CrFormatTypeOptions As New PdfRtfWordFormatOptions()
            With CrDiskFileDestinationOptions
                .DiskFileName = file_name_dir
            End With
            CrExportOptions = objXrpFilter.ExportOptions
            With CrExportOptions
                .ExportDestinationType = ExportDestinationType.DiskFile
                .ExportFormatType = ExportFormatType.PortableDocFormat
                .DestinationOptions = CrDiskFileDestinationOptions
                .FormatOptions = CrFormatTypeOptions
            End With
            objXrpFilter.Export()
        Catch ex As Exception
            LocalizedMsgBox(ex.ToString())
        End Try

    End Sub
    ''' <summary>
    ''' Exports the same bound report to a Word .doc file without any database lookup.
    ''' </summary>
    Sub Export_Word()
        file_name_dir = Frm_Main.Invoice_Directory
        If Not System.IO.Directory.Exists(file_name_dir) Then
            System.IO.Directory.CreateDirectory(file_name_dir)
        End If

        ' The name joins the order ID with a 14-digit yyyyMMddHHmmss stamp, so exports of the same
        ' order get different names unless they are made within the same second.
        file_name_dir += "Online_Order_" & O_ID & "_" & Now.ToString("yyyyMMddHHmmss") & ".doc"
        Try
            Dim CrExportOptions As ExportOptions
            Dim CrDiskFileDestinationOptions As New DiskFileDestinationOptions()
            ' The combined PDF/RTF/Word options object also serves the Word export; no
            ' format-specific settings are changed on it.
            Dim CrFormatTypeOptions As New PdfRtfWordFormatOptions()
            With CrDiskFileDestinationOptions
                .DiskFileName = file_name_dir
            End With
            CrExportOptions = objXrpFilter.ExportOptions
            With CrExportOptions
                .ExportDestinationType = ExportDestinationType.DiskFile
                .ExportFormatType = ExportFormatType.WordForWindows
                .DestinationOptions = CrDiskFileDestinationOptions
                .FormatOptions = CrFormatTypeOptions
            End With
            objXrpFilter.Export()
        Catch ex As Exception
            LocalizedMsgBox(ex.ToString())
        End Try

    End Sub
End Class
