' Shows the production sheet for the order in PO_Number and lets the user email it as a PDF. Load
' runs one three-branch query and binds the rows to one of two compiled reports, chosen by
' Frm_Main.Images_Location. The email button exports whichever report that same test picks, writes
' it to a timestamped file, and passes the file to C_Send_Email.Fn_Send_Email for the Email
' address. PO_Number and Email must be set before the form is shown, because Load and the button
' read them. FormClosed disposes both reports.
Imports System.Data.Sql
Imports System.Data.SqlClient
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Configuration
Imports System.IO
Imports SyriLix.Cls_Other_Functions

Public Class Frm_Print_Production_Order_Email
    Public InvoiceID As String
    ''' <summary>
    ''' Overwritten on each email click; it holds the path of the most recently exported PDF.
    ''' </summary>
    Public file_name_dir As String
    ''' <summary>
    ''' Recipient address handed to Fn_Send_Email.
    ''' </summary>
    Public Email As String
    Dim objDataView As DataView
    ''' <summary>
    ''' Load binds only one of these two reports and shows it, and B_Email_Click exports that same
    ''' one.
    ''' </summary>
    Private objXrpFilter As New CR_Production_Order_A4
    Private objXrpFilter_DB As New CR_Production_Order_A4_DB

    Public Email_Flag As String
    Public Bulk_ID As String
    Public Total_SMS As String
    Dim con As SqlConnection
    Public receiver As String
    Public PO_Number As String

    Private Sub Frm_Print_Production_Order_Email_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)
        SyriLix.ControlCustomizer.LayoutConfigFromMain(Me)
        Cls_Other_Functions.ApplyHoverTranslations(Me)

        con = New SqlConnection()
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)
        Dim DA, da2 As New SqlDataAdapter

        DA.SelectCommand = New SqlCommand
        DA.SelectCommand.Connection = con

        ' Union All needs every branch to return the same 18 columns in the same order. Metal rows
        ' take Type from Stock_Type. Their weight text shows only Weight_After when Loss converts
        ' to the exact text '0.00'; otherwise it shows weight before, loss and Weight_After18K.
        ' Their price is Labor_Selling_Gram times weight plus Labor_Selling_Fixed, so 5, 10 and 20
        ' give 70. Diamond and stone rows build text from carat, price per carat, reference, cut,
        ' clarity and colour, add a stone count, and use Total_Selling_Price. All other types use
        ' the detail description and Selling_Price. Every branch keeps only shown, undeleted rows.
        DA.SelectCommand.CommandText = "Select 
                                C.Name,
                                C.Mobile,
                                PO.Product,
                                PO.Ref_Number,
                                PO.Description,
                                PO.Total_Selling,
                                 Stock_Type as [Type], 
                                Case convert(nvarchar(50),Loss) When '0.00' then ('Wt: '+convert(nvarchar(50),Weight_After)+'(g)')  Else ('Wt Before: '+convert(nvarchar(50),Weight)+'(g) Loss% :' +convert(nvarchar(50),Loss) + ' Wt After: '+convert(nvarchar(50),Weight_After18K)+'(g)' ) End  as [Weight] ,'',
                                Labor_Selling_Gram *pd.Weight + Labor_Selling_Fixed as [Item_Price],D.Logo_Small,
                                PO.Total_Money,PO.Total_Gold_995,D.Line3,PO.Final_Weight,PO.Image_File_Directory,PO.Image_DB,PO.Inventory_Ref_Number
                              From Production_Details PD, Production_Order PO,Clients C ,Display D
                              where PO.Ref_Number=@PO_Number  and pd.Show_Prod_Sheet='1' and PO.Ref_Number=PD.PO_ID and PO.C_ID=C.ID
                                and PD.delete_Flag ='0' and PO.delete_Flag ='0' 
                              and ( type= 'Gold/Silver/Platinum' or Type = 'Gold/Silver'   ) 
                              Union All Select 
                                C.Name,
                                C.Mobile,
                                PO.Product,
                                PO.Ref_Number,
                                PO.Description,
                                PO.Total_Selling, 
                          Type, convert(nvarchar(50),Carat)+'(Ct)x'+convert(nvarchar(50),PD.Selling_Price_Carat_After_Discount)+' '+ pd.Ref_Number+ ' '+ Cut + ' ' + Clarity+' '+Color, 
                            '#St:'+convert(nvarchar(40),Stones_Qty),
                             Total_Selling_Price,D.Logo_Small,PO.Total_Money,PO.Total_Gold_995,
                              D.Line3,PO.Final_Weight,PO.Image_File_Directory,PO.Image_DB,PO.Inventory_Ref_Number
                            From Production_Details PD, Production_Order PO,Clients C ,Display D
                              where PO.Ref_Number=@PO_Number  and pd.Show_Prod_Sheet='1' and PO.Ref_Number=PD.PO_ID and PO.C_ID=C.ID
                                and PD.delete_Flag ='0' and PO.delete_Flag ='0' 
                  and type in ('Black Diamond','Colored Stone','White Diamond') 
               Union All Select 
                                C.Name,
                                C.Mobile,
                                PO.Product,
                                PO.Ref_Number,
                                PO.Description,
                                PO.Total_Selling, 
                        Type,pd.Description,'',Selling_Price,D.Logo_Small,PO.Total_Money,PO.Total_Gold_995,
                              D.Line3,PO.Final_Weight,PO.Image_File_Directory,PO.Image_DB,PO.Inventory_Ref_Number
                             From Production_Details PD, Production_Order PO,Clients C ,Display D
                              where PO.Ref_Number=@PO_Number  and pd.Show_Prod_Sheet='1' and PO.Ref_Number=PD.PO_ID and PO.C_ID=C.ID
                                and PD.delete_Flag ='0' and PO.delete_Flag ='0' 
                    and type Not in ('Gold/Silver/Platinum','Gold/Silver','Black Diamond','Colored Stone','White Diamond')  "
        ' A Nothing order number becomes an empty string, so the parameter always has a value.
        DA.SelectCommand.Parameters.AddWithValue("@PO_Number", If(PO_Number, ""))


        Dim ds4 As New DataSet3

        ' Display is joined with no condition, so each result row appears once for every Display
        ' row.
        DA.Fill(ds4, "Production_Order")
        objDataView = New DataView(ds4.Tables("Production_Order"))
        Dim objXrpFilter1 As New ReportDocument

        ' Only the exact text "DB" selects objXrpFilter_DB; any other value, including an empty
        ' one, selects objXrpFilter.
        If Frm_Main.Images_Location = "DB" Then
            objXrpFilter_DB.SetDataSource(objDataView)

            CrystalReportViewer1.ReportSource = objXrpFilter_DB


        Else
            objXrpFilter.SetDataSource(objDataView)

            CrystalReportViewer1.ReportSource = objXrpFilter


        End If
        CrystalReportViewer1.Refresh()
        CrystalReportViewer1.RefreshReport()
        objXrpFilter1.Close()
        objXrpFilter1.Dispose()



    End Sub

    Private Sub B_Email_Click(sender As Object, e As EventArgs) Handles B_Email.Click
        Dim Email_Subject, Email_Body As String
        ' The file name is appended by concatenation, so Invoice_Directory must end with a path
        ' separator.
        file_name_dir = Frm_Main.Invoice_Directory
        If Not Directory.Exists(file_name_dir) Then
            Directory.CreateDirectory(file_name_dir)
        End If

        ' The timestamp has one-second resolution, so two exports within the same second share one
        ' file name.
        file_name_dir += "PROD_DETAILS_" + Now.ToString("yyyyMMddHHmmss") + ".pdf"

        Try
            ' Uses the same Images_Location test as Load, so the PDF matches the report on screen.
            Dim Report_Doc As ReportDocument = objXrpFilter
            If Frm_Main.Images_Location = "DB" Then
                Report_Doc = objXrpFilter_DB
            End If
            Dim CrDiskFileDestinationOptions As New CrystalDecisions.Shared.DiskFileDestinationOptions()
            Dim CrExportOptions As CrystalDecisions.Shared.ExportOptions
            Dim CrFormatTypeOptions As New CrystalDecisions.Shared.PdfRtfWordFormatOptions()
            CrDiskFileDestinationOptions.DiskFileName = file_name_dir
            ' ExportOptions belongs to the report object itself, so these settings stay on it for
            ' any later export.
            CrExportOptions = Report_Doc.ExportOptions
            With CrExportOptions
                .ExportDestinationType = CrystalDecisions.Shared.ExportDestinationType.DiskFile
                .ExportFormatType = CrystalDecisions.Shared.ExportFormatType.PortableDocFormat
                .DestinationOptions = CrDiskFileDestinationOptions
                .FormatOptions = CrFormatTypeOptions
            End With
            Report_Doc.Export()
        Catch ex As Exception
            ' Exit Sub stops the email from being sent when no PDF was written.
            LocalizedMsgBox(ex.ToString)
            Exit Sub
        End Try

        Email_Subject = Frm_Main.Soft_Name + " - Production Details"
        Email_Body = "Dear Client,

Attached you may find your Production details in PDF format.

Best Regards,

" + Frm_Main.Business_Name + "





       Powered by SampleVendor www.samplevendor.example +10000000000"

        ' The subject, body, exported file path and the Email recipient are passed on; nothing
        ' here inspects the result of the send.
        Call C_Send_Email.Fn_Send_Email("1", Email_Subject, Email_Body, file_name_dir, Email)


    End Sub

    ''' <summary>
    ''' The reports are disposed only here, because the viewer and B_Email_Click use them for as
    ''' long as the form is open.
    ''' </summary>
    Private Sub Frm_Print_Production_Order_Email_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        objXrpFilter.Close()
        objXrpFilter.Dispose()
        objXrpFilter_DB.Close()
        objXrpFilter_DB.Dispose()
    End Sub

End Class
