' Shows a production order sheet in a Crystal Reports viewer and lets the user export it to PDF,
' open the export folder, or email the PDF. Load runs one query joining the order's details with
' client, supplier and display data. It binds the result to a report file named in Frm_Main's
' report table and gives that report to the viewer. Export_PDF writes the same loaded report to
' disk. The caller sets PO_Number, and Email for mailing, before use. file_name_dir is shared
' state: Export_PDF overwrites it with the new file's path, the email handler attaches that path,
' and FormClosed releases the report.
Imports System.Data.SqlClient
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Configuration
Imports System.ComponentModel
Imports System.IO

Public Class Frm_Print_Production_Order_Dynamic
    Public InvoiceID As String
    Public file_name_dir As String
    Public Email As String
    Public Email_Flag As String
    Public Bulk_ID As String
    Public Total_SMS As String
    Dim objDataView As DataView
    ''' <summary>
    ''' Loaded once in Load and reused by every export until FormClosed disposes it.
    ''' </summary>
    Dim objXrpFilter As CrystalDecisions.CrystalReports.Engine.ReportDocument = New CrystalDecisions.CrystalReports.Engine.ReportDocument
    Dim con As SqlConnection
    Public receiver As String
    Public PO_Number As String
    ''' <summary>
    ''' Needs Load to have run first, because it exports objXrpFilter as it is loaded. It creates
    ''' Invoice_Directory if absent and leaves file_name_dir holding the full path of the written
    ''' file.
    ''' </summary>
    Public Sub Export_PDF()
        file_name_dir = Frm_Main.Invoice_Directory
        If Not Directory.Exists(file_name_dir) Then
            Directory.CreateDirectory(file_name_dir)
        End If
        ' Invoice_Directory gets no separator added, so it must end with one. For PO_Number "15"
        ' the name becomes PROD15_ followed by a 14-digit local timestamp and .pdf, so exports in
        ' different seconds never overwrite each other.
        file_name_dir &= "PROD" & PO_Number & "_" & Now.ToString("yyyyMMddHHmmss") & ".pdf"
        Me.objXrpFilter.ExportToDisk(ExportFormatType.PortableDocFormat, file_name_dir)
    End Sub
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Export_PDF()
        ' Opens the export folder in the shell, not the file itself.
        System.Diagnostics.Process.Start(Frm_Main.Invoice_Directory)
    End Sub

    Private Sub B_Email_Click(sender As Object, e As EventArgs) Handles B_Email.Click
        ' Exporting first refreshes file_name_dir, so the attachment is the file just written
        ' rather than an earlier export.
        Export_PDF()

        Dim Subject As String = Frm_Main.Soft_Name & " - Production Details"
        Dim Title As String = "Dear Client," & vbCrLf & vbCrLf &
                                   "Attached you may find your Production details in PDF format." & vbCrLf & vbCrLf &
                                   "Best Regards," & vbCrLf & vbCrLf &
                                    Frm_Main.Business_Name & vbCrLf & vbCrLf & vbCrLf & vbCrLf & vbCrLf &
                                    "       Powered by BrimeLia www.product-site.example +15550100100"
        ' Email is the recipient the caller set; the new PDF path is passed along with the subject
        ' and body built above.
        C_Send_Email.Fn_Send_Email("1", Subject, Title, file_name_dir, Email)
    End Sub

    Private Sub Frm_Print_Production_Order_Dynamic_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        Cls_Other_Functions.ApplyHoverTranslations(Me)

        con = New SqlConnection
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)
        Dim DA As New SqlDataAdapter
        Dim DA2 As New SqlDataAdapter
        DA.SelectCommand = New SqlCommand
        DA.SelectCommand.Connection = con
        ' Three SELECTs joined by UNION ALL must keep the same column count and order. The column
        ' names come from the first SELECT, so stone and other rows land under [Type], [Weight],
        ' the unnamed '' column and [Item_Price]. Metal rows show a short weight only when Loss
        ' converts exactly to the text '0.00'. Their price is Labor_Selling_Gram times weight plus
        ' Labor_Selling_Fixed, for example 10*5+20 = 70. Stone rows show carat, price per carat,
        ' reference, cut, clarity, colour and stone count. Every other type uses its own
        ' description and Selling_Price. Display D has no join condition, so its logo and Line3
        ' are added to each row.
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
                                PO.Total_Money,PO.Total_Gold_995,D.Line3,PO.Final_Weight,PO.Image_File_Directory,PO.Image_DB,PO.Inventory_Ref_Number,PD.Modified_By,S.Name
                              From Production_Details PD, Production_Order PO,Clients C ,Display D, Suppliers S
                              where PO.Ref_Number=@PO_Number  and pd.Show_Prod_Sheet='1' and PO.Ref_Number=PD.PO_ID and PO.C_ID=C.ID
                                and PD.delete_Flag ='0' and PO.delete_Flag ='0' and PD.S_ID=S.ID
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
                              D.Line3,PO.Final_Weight,PO.Image_File_Directory,PO.Image_DB,PO.Inventory_Ref_Number,PD.Modified_By,S.Name
                            From Production_Details PD, Production_Order PO,Clients C ,Display D, Suppliers S
                              where PO.Ref_Number=@PO_Number  and pd.Show_Prod_Sheet='1' and PO.Ref_Number=PD.PO_ID and PO.C_ID=C.ID
                                and PD.delete_Flag ='0' and PO.delete_Flag ='0' and PD.S_ID=S.ID
                  and type in ('Black Diamond','Colored Stone','White Diamond') 
               Union All Select 
                                C.Name,
                                C.Mobile,
                                PO.Product,
                                PO.Ref_Number,
                                PO.Description,
                                PO.Total_Selling, 
                        Type,pd.Description,'',Selling_Price,D.Logo_Small,PO.Total_Money,PO.Total_Gold_995,
                              D.Line3,PO.Final_Weight,PO.Image_File_Directory,PO.Image_DB,PO.Inventory_Ref_Number,PD.Modified_By,S.Name 
                             From Production_Details PD, Production_Order PO,Clients C ,Display D, Suppliers S
                              where PO.Ref_Number=@PO_Number  and pd.Show_Prod_Sheet='1' and PO.Ref_Number=PD.PO_ID and PO.C_ID=C.ID
                                and PD.delete_Flag ='0' and PO.delete_Flag ='0' and PD.S_ID=S.ID
                    and type Not in ('Gold/Silver/Platinum','Gold/Silver','Black Diamond','Colored Stone','White Diamond')  "
        ' Nothing becomes an empty string so the parameter always carries a value.
        DA.SelectCommand.Parameters.AddWithValue("@PO_Number", If(PO_Number, String.Empty))

        Dim DS As New DataSet3
        ' The table name must match the one the report's dataset defines, or the view below has no
        ' table to wrap.
        DA.Fill(DS, "Production_Order")
        objDataView = New DataView(DS.Tables("Production_Order"))

        Dim myReportDocument As CrystalDecisions.CrystalReports.Engine.ReportDocument = New CrystalDecisions.CrystalReports.Engine.ReportDocument



        ' The report path is the first row's Location value followed by its Production_Order
        ' value, so Location must end with a path separator.
        objXrpFilter.Load(Frm_Main.ds_CrystalReports.Rows(0).Item("Location") + Frm_Main.ds_CrystalReports.Rows(0).Item("Production_Order"))
        objXrpFilter.SetDataSource(objDataView)
        ' The viewer shows the same object that Export_PDF later writes to disk, so what is
        ' previewed is what gets exported.
        CrystalReportViewer1.ReportSource = objXrpFilter
        CrystalReportViewer1.Refresh()
        CrystalReportViewer1.RefreshReport()

    End Sub

    Private Sub Frm_Print_Production_Order_Dynamic_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        ' The viewer's reference is cleared before the report it displays is closed and disposed.
        CrystalReportViewer1.ReportSource = Nothing
        objXrpFilter.Close()
        objXrpFilter.Dispose()
    End Sub
End Class
