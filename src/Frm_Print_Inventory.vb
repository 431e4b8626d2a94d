' Shows inventory reports in a Crystal Reports viewer and exports them to PDF. The caller sets
' receiver before the form is first shown. Load then reads inventory rows joined with Display from
' SQL Server into a typed dataset, binds one shared DataView to every report document the form
' holds, and puts the one chosen by receiver and a few Frm_Main settings into the viewer. Button1
' repeats that same choice to export the matching report to a time-stamped PDF and opens the
' output folder. Closing detaches the viewer, then closes and disposes every report document.
Imports System.Data.SqlClient
Imports System.Configuration
Imports System.IO
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine


Public Class Frm_Print_Inventory
    ''' <summary>
    ''' Created and given its connection string in Load; the data adapter opens and closes it during
    ''' Fill.
    ''' </summary>
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter
    Dim Line1, Line2, Line3, Line4, Line5, Line6 As String
    Dim objDataView As DataView
    ''' <summary>
    ''' Every report document below is created when the form is constructed, whether or not it is
    ''' shown. Load binds them all to the same DataView, and FormClosing closes and disposes them
    ''' all. A new report field has to be added to all three places.
    ''' </summary>
    Dim objXrpFilter As New CR_Inventory
    Dim objXrpFilter1 As New CR_Inventory_No_Image
    Dim objXrpFilter2 As New CR_Inventory_Catalog
    Dim objXrpFilter2_DB As New CR_Inventory_Catalog_DB

    Dim objXrpFilter4 As New CR_Inventory_Catalog_No_Price
    Dim objXrpFilter4_DB As New CR_Inventory_Catalog_No_Price_DB
    Dim objXrpFilter3 As New CR_Invoice_No_Image_Drarilin
    Dim objXrpFilter5 As New CR_Inventory_Report_Gold
    Dim objXrpFilter_Catalog_Images4 As New CR_Inventory_Catalog_Images4

    Dim objXrpFilter_Catalog_Images4_Remarks As New CR_Inventory_Catalog_Images4_Remarks

    Dim objXrpFilter_Catalog_PO As New CR_Inventory_Catalog_PO_New
    Dim objXrpFilter_Catalog_ROW2 As New CR_Inventory_Catalog_2ROW
    Dim objXrpFilter_Catalog_WS As New CR_Inventory_Catalog_WS
    Dim objXrpFilter_Catalog_Customs As New CR_Inventory_Catalog_Customs
    Dim objXrpFilter_Catalog_Lite As New CR_Catalog_Light
    Dim objXrpFilter_Category As New CR_Inventory_Count_Category
    Dim objXrpFilter_Catalog_ElriRex As New CR_Catalog_ElriRex

    ''' <summary>
    ''' Selects both the query shape and the report layout. It is read in Load and again in
    ''' Button1_Click, so it must be set before the form is shown and left unchanged while it is
    ''' open. Any value not matched below, including an empty one, gets the default objXrpFilter
    ''' report.
    ''' </summary>
    Public receiver As String

    Private Sub Frm_Print_Inventory_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Language, layout and hover translations are applied to the controls before any data is
        ' read.
        Call Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)
        Call ControlCustomizer.LayoutConfigFromMain(Me)
        Call Cls_Other_Functions.ApplyHoverTranslations(Me)

        con = New SqlConnection
        Dim dtSch As SqlDataAdapter = New SqlDataAdapter()
        Dim dtSchema As SqlDataAdapter = New SqlDataAdapter()

        ' Takes the first appSettings entry by position, not by key, so the order of entries in
        ' the configuration file decides which database is used.
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)

        dtSch.SelectCommand = New SqlCommand()
        dtSch.SelectCommand.Connection = con

        ' Only the two four-across catalogue layouts need the pivoted shape, where each result row
        ' holds up to four items. All other receivers get one row per item. Whichever query runs,
        ' every report object is bound to its result.
        If receiver = "Catalog Images4" Or receiver = "Catalog Images4 Remarks" Then
            ' Pivots the item list into rows of four for the picture catalogue. ROW_NUMBER numbers
            ' the items 1..n by ID, FLOOR((row_num - 1) / 4) puts each run of four into one output
            ' row, and row_num % 4 picks the slot, with remainder 0 going to slot 4. For example,
            ' items 5 to 8 give group 1, where 5 % 4 = 1 fills slot 1 and 8 % 4 = 0 fills slot 4.
            ' MAX keeps the single non-null value per slot, so a last row with fewer than four
            ' items leaves its trailing slots null. Logo_Small is grouped so it can stay in the
            ' select list.
            dtSch.SelectCommand.CommandText = "
SELECT
  Logo_Small,	
  MAX(CASE WHEN row_num % 4 = 1 THEN [Barcode] END) AS Barcode1,
  MAX(CASE WHEN row_num % 4 = 2 THEN [Barcode] END) AS Barcode2,
  MAX(CASE WHEN row_num % 4 = 3 THEN [Barcode] END) AS Barcode3,
  MAX(CASE WHEN row_num % 4 = 0 THEN [Barcode] END) AS Barcode4,
  MAX(CASE WHEN row_num % 4 = 1 THEN [Description] END) AS Description1,
  MAX(CASE WHEN row_num % 4 = 2 THEN [Description] END) AS Description2,
  MAX(CASE WHEN row_num % 4 = 3 THEN [Description] END) AS Description3,
  MAX(CASE WHEN row_num % 4 = 0 THEN [Description] END) AS Description4,
  MAX(CASE WHEN row_num % 4 = 1 THEN CAST([Image_DB] AS VARBINARY(MAX)) END) AS Image1,
  MAX(CASE WHEN row_num % 4 = 2 THEN CAST([Image_DB] AS VARBINARY(MAX)) END) AS Image2,
  MAX(CASE WHEN row_num % 4 = 3 THEN CAST([Image_DB] AS VARBINARY(MAX)) END) AS Image3,
  MAX(CASE WHEN row_num % 4 = 0 THEN CAST([Image_DB] AS VARBINARY(MAX)) END) AS Image4,
  MAX(CASE WHEN row_num % 4 = 1 THEN [External_Ref_Number] END) AS External_Ref_Number1,
  MAX(CASE WHEN row_num % 4 = 2 THEN [External_Ref_Number] END) AS External_Ref_Number2,
  MAX(CASE WHEN row_num % 4 = 3 THEN [External_Ref_Number] END) AS External_Ref_Number3,
  MAX(CASE WHEN row_num % 4 = 0 THEN [External_Ref_Number] END) AS External_Ref_Number4
FROM (
  SELECT 
    [Logo_Small],
    [Barcode],
    [Description],
    [Image_DB],
     [External_Ref_Number],
    ROW_NUMBER() OVER(ORDER BY ID) AS row_num
  FROM 
    [Z_Inventory],[Display]
) AS subquery
GROUP BY 
  FLOOR((row_num - 1) / 4),Logo_Small

                        "
        Else
            ' The comma join is a cross join, so each inventory row appears once for every Display
            ' row, with Display's columns added to it. Rows are sorted by barcode text, so "10"
            ' comes before "9".
            dtSch.SelectCommand.CommandText = "select * from Z_Inventory,Display order by Barcode asc "
        End If



        ' Fill writes into the table named Z_Inventory, and the DataView lookup on the next lines
        ' uses the same name, so the two must change together.
        Dim ds As New DataSet3
        dtSch.Fill(ds, "Z_Inventory")
        objDataView = New DataView(ds.Tables("Z_Inventory"))
        ' All report documents share one DataView. Binding each one now lets the branch below just
        ' pick a ReportSource, with no further data work.
        objXrpFilter.SetDataSource(objDataView)
        objXrpFilter1.SetDataSource(objDataView)
        objXrpFilter2.SetDataSource(objDataView)
        objXrpFilter2_DB.SetDataSource(objDataView)
        objXrpFilter3.SetDataSource(objDataView)
        objXrpFilter4.SetDataSource(objDataView)
        objXrpFilter4_DB.SetDataSource(objDataView)
        objXrpFilter5.SetDataSource(objDataView)
        objXrpFilter_Catalog_PO.SetDataSource(objDataView)
        objXrpFilter_Catalog_Images4.SetDataSource(objDataView)

        objXrpFilter_Catalog_Images4_Remarks.SetDataSource(objDataView)

        objXrpFilter_Catalog_ROW2.SetDataSource(objDataView)
        objXrpFilter_Catalog_WS.SetDataSource(objDataView)
        objXrpFilter_Catalog_Customs.SetDataSource(objDataView)
        objXrpFilter_Catalog_Lite.SetDataSource(objDataView)

        objXrpFilter_Catalog_ElriRex.SetDataSource(objDataView)

        objXrpFilter_Category.SetDataSource(objDataView)

        ' The viewer's report is chosen here. Button1_Click repeats the same conditions in the
        ' same way so that the exported PDF matches what is on screen. Any change to this chain
        ' has to be made there too.
        If receiver = "No Image" Then
            ' For receiver "No Image", the template setting on Frm_Main chooses between two
            ' layouts that have no images. A template value that is not matched falls back to
            ' objXrpFilter1.
            If Frm_Main.Inventory_Report_Print_Template = "Drarilin" Then
                CrystalReportViewer1.ReportSource = objXrpFilter3
            Else
                CrystalReportViewer1.ReportSource = objXrpFilter1
            End If
        ElseIf receiver = "Category" Then
            CrystalReportViewer1.ReportSource = objXrpFilter_Category
        ElseIf receiver = "Catalog" Then
            ' When Images_Location is exactly "DB", the _DB variant of the catalogue is used. Any
            ' other value, including an empty one, uses objXrpFilter2.
            If Frm_Main.Images_Location = "DB" Then
                CrystalReportViewer1.ReportSource = objXrpFilter2_DB
            Else
                CrystalReportViewer1.ReportSource = objXrpFilter2

            End If

        ElseIf receiver = "Gold Report" Then
            CrystalReportViewer1.ReportSource = objXrpFilter5
        ElseIf receiver = "Catalog PO" Then
            CrystalReportViewer1.ReportSource = objXrpFilter_Catalog_PO
        ElseIf receiver = "Catalog Images4" Then
            CrystalReportViewer1.ReportSource = objXrpFilter_Catalog_Images4

        ElseIf receiver = "Catalog Images4 Remarks" Then
            CrystalReportViewer1.ReportSource = objXrpFilter_Catalog_Images4_Remarks

        ElseIf receiver = "Catalog ROW2" Then
            CrystalReportViewer1.ReportSource = objXrpFilter_Catalog_ROW2
        ElseIf receiver = "Catalog WS" Then
            CrystalReportViewer1.ReportSource = objXrpFilter_Catalog_WS
        ElseIf receiver = "Catalog Customs" Then
            CrystalReportViewer1.ReportSource = objXrpFilter_Catalog_Customs
        ElseIf receiver = "Catalog Lite" Then
            ' An exact match on the business name switches "Catalog Lite" to a layout kept for
            ' that one business. Any other name gets the generic light catalogue.
            If Frm_Main.Business_Name = "ElriRex Jewelry" Then
                CrystalReportViewer1.ReportSource = objXrpFilter_Catalog_ElriRex
            Else
                CrystalReportViewer1.ReportSource = objXrpFilter_Catalog_Lite
            End If

        ElseIf receiver = "Catalog No Price" Then
            ' The test is written the other way round from the "Catalog" branch, but the outcome
            ' is the same: "DB" selects the _DB variant and anything else selects the plain one.
            If Frm_Main.Images_Location <> "DB" Then
                CrystalReportViewer1.ReportSource = objXrpFilter4
            Else
                CrystalReportViewer1.ReportSource = objXrpFilter4_DB
            End If
        Else
            CrystalReportViewer1.ReportSource = objXrpFilter
        End If
        ' Refresh repaints the control. RefreshReport makes the viewer render the report just
        ' assigned from the data it is already bound to.
        CrystalReportViewer1.Refresh()
        CrystalReportViewer1.RefreshReport()

    End Sub

    ''' <summary>
    ''' Exports the report chosen for receiver as a PDF into Frm_Main.Invoice_Directory, then opens
    ''' that folder in the shell. The directory is created if it does not exist.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim D As String = Frm_Main.Invoice_Directory
        If Not Directory.Exists(D) Then
            Directory.CreateDirectory(D)
        End If

        ' The file name is appended straight onto the directory string, so Invoice_Directory has
        ' to end with a path separator for the file to go inside it. The stamp is 14 digits, down
        ' to the second, so two exports made within the same second get the same name.
        D += "CATALOG_" & Now.ToString("yyyyMMddHHmmss") & ".pdf"
        Try
            Dim CrExportOptions As ExportOptions
            ' One destination object and one format object serve whichever branch runs below. Each
            ' branch only fills that report's own ExportOptions with them and then calls Export.
            Dim CrDiskFileDestinationOptions As New DiskFileDestinationOptions()
            Dim CrFormatTypeOptions As New PdfRtfWordFormatOptions()
            CrDiskFileDestinationOptions.DiskFileName = D
            ' These branches must pick the same report object as the matching branch in Load. If
            ' they differ, the PDF will not match what the viewer shows.
            If receiver = "No Image" Then
                If Frm_Main.Inventory_Report_Print_Template = "Drarilin" Then
                    With objXrpFilter3
                        CrExportOptions = .ExportOptions
                        With CrExportOptions
                            .ExportDestinationType = ExportDestinationType.DiskFile
                            .ExportFormatType = ExportFormatType.PortableDocFormat
                            .DestinationOptions = CrDiskFileDestinationOptions
                            .FormatOptions = CrFormatTypeOptions
                        End With
                        .Export()
                    End With
                Else
                    With objXrpFilter1
                        CrExportOptions = .ExportOptions
                        With CrExportOptions
                            .ExportDestinationType = ExportDestinationType.DiskFile
                            .ExportFormatType = ExportFormatType.PortableDocFormat
                            .DestinationOptions = CrDiskFileDestinationOptions
                            .FormatOptions = CrFormatTypeOptions
                        End With
                        .Export()
                    End With
                End If

            ElseIf receiver = "Catalog PO" Then
                With objXrpFilter_Catalog_PO
                    CrExportOptions = .ExportOptions
                    With CrExportOptions
                        .ExportDestinationType = ExportDestinationType.DiskFile
                        .ExportFormatType = ExportFormatType.PortableDocFormat
                        .DestinationOptions = CrDiskFileDestinationOptions
                        .FormatOptions = CrFormatTypeOptions
                    End With
                    .Export()
                End With

            ElseIf receiver = "Catalog Images4" Then
                With objXrpFilter_Catalog_Images4
                    CrExportOptions = .ExportOptions
                    With CrExportOptions
                        .ExportDestinationType = ExportDestinationType.DiskFile
                        .ExportFormatType = ExportFormatType.PortableDocFormat
                        .DestinationOptions = CrDiskFileDestinationOptions
                        .FormatOptions = CrFormatTypeOptions
                    End With
                    .Export()
                End With
            ElseIf receiver = "Catalog Images4 Remarks" Then
                With objXrpFilter_Catalog_Images4_Remarks
                    CrExportOptions = .ExportOptions
                    With CrExportOptions
                        .ExportDestinationType = ExportDestinationType.DiskFile
                        .ExportFormatType = ExportFormatType.PortableDocFormat
                        .DestinationOptions = CrDiskFileDestinationOptions
                        .FormatOptions = CrFormatTypeOptions
                    End With
                    .Export()
                End With

            ElseIf receiver = "Catalog ROW2" Then
                With objXrpFilter_Catalog_ROW2
                    CrExportOptions = .ExportOptions
                    With CrExportOptions
                        .ExportDestinationType = ExportDestinationType.DiskFile
                        .ExportFormatType = ExportFormatType.PortableDocFormat
                        .DestinationOptions = CrDiskFileDestinationOptions
                        .FormatOptions = CrFormatTypeOptions
                    End With
                    .Export()
                End With
            ElseIf receiver = "Catalog WS" Then
                With objXrpFilter_Catalog_WS
                    CrExportOptions = .ExportOptions
                    With CrExportOptions
                        .ExportDestinationType = ExportDestinationType.DiskFile
                        .ExportFormatType = ExportFormatType.PortableDocFormat
                        .DestinationOptions = CrDiskFileDestinationOptions
                        .FormatOptions = CrFormatTypeOptions
                    End With
                    .Export()
                End With
            ElseIf receiver = "Catalog Customs" Then
                With objXrpFilter_Catalog_Customs
                    CrExportOptions = .ExportOptions
                    With CrExportOptions
                        .ExportDestinationType = ExportDestinationType.DiskFile
                        .ExportFormatType = ExportFormatType.PortableDocFormat
                        .DestinationOptions = CrDiskFileDestinationOptions
                        .FormatOptions = CrFormatTypeOptions
                    End With
                    .Export()
                End With
            ElseIf receiver = "Catalog Lite" Then
                ' This uses the same exact business-name match as in Load, so the exported light
                ' catalogue matches the one on screen.
                If Frm_Main.Business_Name = "ElriRex Jewelry" Then
                    With objXrpFilter_Catalog_ElriRex
                        CrExportOptions = .ExportOptions
                        With CrExportOptions
                            .ExportDestinationType = ExportDestinationType.DiskFile
                            .ExportFormatType = ExportFormatType.PortableDocFormat
                            .DestinationOptions = CrDiskFileDestinationOptions
                            .FormatOptions = CrFormatTypeOptions
                        End With
                        .Export()
                    End With
                Else
                    With objXrpFilter_Catalog_Lite
                        CrExportOptions = .ExportOptions
                        With CrExportOptions
                            .ExportDestinationType = ExportDestinationType.DiskFile
                            .ExportFormatType = ExportFormatType.PortableDocFormat
                            .DestinationOptions = CrDiskFileDestinationOptions
                            .FormatOptions = CrFormatTypeOptions
                        End With
                        .Export()
                    End With
                End If

            ElseIf receiver = "Catalog" Then
                ' As in Load, only an exact "DB" value selects the _DB catalogue.
                If Frm_Main.Images_Location = "DB" Then
                    With objXrpFilter2_DB
                        CrExportOptions = .ExportOptions
                        With CrExportOptions
                            .ExportDestinationType = ExportDestinationType.DiskFile
                            .ExportFormatType = ExportFormatType.PortableDocFormat
                            .DestinationOptions = CrDiskFileDestinationOptions
                            .FormatOptions = CrFormatTypeOptions
                        End With
                        .Export()
                    End With

                Else
                    With objXrpFilter2
                        CrExportOptions = .ExportOptions
                        With CrExportOptions
                            .ExportDestinationType = ExportDestinationType.DiskFile
                            .ExportFormatType = ExportFormatType.PortableDocFormat
                            .DestinationOptions = CrDiskFileDestinationOptions
                            .FormatOptions = CrFormatTypeOptions
                        End With
                        .Export()
                    End With
                End If
            ElseIf receiver = "Catalog No Price" Then
                ' As in Load, this test is the reverse of the "Catalog" one: anything other than
                ' "DB" exports objXrpFilter4.
                If Frm_Main.Images_Location <> "DB" Then
                    With objXrpFilter4
                        CrExportOptions = .ExportOptions
                        With CrExportOptions
                            .ExportDestinationType = ExportDestinationType.DiskFile
                            .ExportFormatType = ExportFormatType.PortableDocFormat
                            .DestinationOptions = CrDiskFileDestinationOptions
                            .FormatOptions = CrFormatTypeOptions
                        End With
                        .Export()
                    End With
                Else
                    With objXrpFilter4_DB
                        CrExportOptions = .ExportOptions
                        With CrExportOptions
                            .ExportDestinationType = ExportDestinationType.DiskFile
                            .ExportFormatType = ExportFormatType.PortableDocFormat
                            .DestinationOptions = CrDiskFileDestinationOptions
                            .FormatOptions = CrFormatTypeOptions
                        End With
                        .Export()
                    End With
                End If


            ElseIf receiver = "Category" Then
                With objXrpFilter_Category
                    CrExportOptions = .ExportOptions
                    With CrExportOptions
                        .ExportDestinationType = ExportDestinationType.DiskFile
                        .ExportFormatType = ExportFormatType.PortableDocFormat
                        .DestinationOptions = CrDiskFileDestinationOptions
                        .FormatOptions = CrFormatTypeOptions
                    End With
                    .Export()
                End With

            ElseIf receiver = "Gold Report" Then
                With objXrpFilter5
                    CrExportOptions = .ExportOptions
                    With CrExportOptions
                        .ExportDestinationType = ExportDestinationType.DiskFile
                        .ExportFormatType = ExportFormatType.PortableDocFormat
                        .DestinationOptions = CrDiskFileDestinationOptions
                        .FormatOptions = CrFormatTypeOptions
                    End With
                    .Export()
                End With

            Else
                ' Unmatched receivers export the default report, the same one Load puts in the
                ' viewer for them.
                With objXrpFilter
                    CrExportOptions = .ExportOptions
                    With CrExportOptions
                        .ExportDestinationType = ExportDestinationType.DiskFile
                        .ExportFormatType = ExportFormatType.PortableDocFormat
                        .DestinationOptions = CrDiskFileDestinationOptions
                        .FormatOptions = CrFormatTypeOptions
                    End With
                    .Export()
                End With
            End If


        Catch ex As Exception
            ' The full exception text, including the stack trace, is passed to the localized
            ' message box. The method then carries on to the line below.
            Cls_Other_Functions.LocalizedMsgBox(ex.ToString())
        End Try

        ' This runs after the Try block whether or not the export succeeded. It opens the folder,
        ' not the new file.
        System.Diagnostics.Process.Start(Frm_Main.Invoice_Directory)

    End Sub

    ''' <summary>
    ''' Releases the report engine resources held by the form. The viewer lets go of its report
    ''' before any document is closed, so it is never left pointing at a closed report.
    ''' </summary>
    Private Sub Frm_Print_Inventory_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        CrystalReportViewer1.ReportSource = Nothing
        ' The array lists all seventeen report fields. Close releases each report's engine
        ' resources before Dispose frees the object.
        For Each rpt As ReportDocument In New ReportDocument() {objXrpFilter, objXrpFilter1, objXrpFilter2, objXrpFilter2_DB, objXrpFilter4, objXrpFilter4_DB, objXrpFilter3, objXrpFilter5, objXrpFilter_Catalog_Images4, objXrpFilter_Catalog_Images4_Remarks, objXrpFilter_Catalog_PO, objXrpFilter_Catalog_ROW2, objXrpFilter_Catalog_WS, objXrpFilter_Catalog_Customs, objXrpFilter_Catalog_Lite, objXrpFilter_Category, objXrpFilter_Catalog_ElriRex}
            rpt.Close()
            rpt.Dispose()
        Next
        ' The form instance is disposed while it closes, so each report needs a new
        ' Frm_Print_Inventory, with receiver set again before it is shown.
        Me.Dispose()
        GC.Collect()
    End Sub
End Class
