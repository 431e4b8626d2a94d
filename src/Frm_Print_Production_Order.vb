' Prints the production sheet for the order whose reference the caller puts in PO_Number before
' the form loads. One query gathers the order's visible, non-deleted detail lines along with
' client and Display fields. Those rows feed the embedded CR_Production_Order and a
' CR_Production_Order.rpt loaded from disk. The disk report is sent straight to the cashier
' printer and the form closes. If loading or printing fails, the form stays open and shows the
' embedded report in the viewer.
Imports System.Data.SqlClient
Public Class Frm_Print_Production_Order
    Public InvoiceID, file_name_dir, Email, Email_Flag As String
    Public Bulk_ID, Total_SMS As String
    Private objDataView As DataView
    Dim objXrpFilter As New CR_Production_Order
    Dim con As SqlConnection
    Public receiver, PO_Number As String

    Private Sub Frm_Print_Production_Order_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Call Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        con = New SqlClient.SqlConnection
        con.ConnectionString = Configuration.ConfigurationManager.AppSettings.Get(0)
        Dim SDA1 As New SqlClient.SqlDataAdapter
        Dim SDA2 As New SqlClient.SqlDataAdapter
        SDA1.SelectCommand = New SqlClient.SqlCommand
        SDA1.SelectCommand.Connection = con

        ' Three UNION ALL branches share one column layout, so the type, description, count and
        ' price columns mean different things per branch. A metal row with Weight_After 12.5,
        ' Labor_Selling_Gram 2, pd.Weight 12.5 and Labor_Selling_Fixed 10 gives "Wt: 12.5(g)", a
        ' blank third column and price 35. A diamond row with Carat 0.5, Cut Round, Clarity VS1,
        ' Color G and Stones_Qty 3 gives "Ct:0.5 Round VS1 G" and "#St:3". Rows with a NULL type
        ' match no branch, and the unconditioned Display join repeats each line once per Display
        ' row.
        SDA1.SelectCommand.CommandText = "Select 
                                C.Name,
                                C.Mobile,
                                PO.Product,
                                PO.Ref_Number,
                                PO.Description,
                                PO.Total_Selling,
                                 Stock_Type as [Type], 
                                'Wt: '+convert(nvarchar(50),Weight_After)+'(g)' as [Weight],'',
                                Labor_Selling_Gram *pd.Weight + Labor_Selling_Fixed as [Item_Price],D.Logo_Small,
                                PO.Total_Money,PO.Total_Gold_995,D.Line3,PO.Final_Weight,PO.Image_File_Directory,PO.Image_DB
                              From Production_Details PD, Production_Order PO,Clients C ,Display D
                              where PO.Ref_Number=@PO_Number  and pd.Show_Prod_Sheet='1' and PO.Ref_Number=PD.PO_ID and PO.C_ID=C.ID
                                and PD.delete_Flag ='0'  and PO.delete_Flag ='0' 
                              and ( type= 'Gold/Silver/Platinum'  ) 
                              Union All Select 
                                C.Name,
                                C.Mobile,
                                PO.Product,
                                PO.Ref_Number,
                                PO.Description,
                                PO.Total_Selling, 
                          Type, 'Ct:'+convert(nvarchar(50),Carat) + ' '+ Cut + ' ' + Clarity+' '+Color, 
                            '#St:'+convert(nvarchar(40),Stones_Qty),
                             Total_Selling_Price,D.Logo_Small,PO.Total_Money,PO.Total_Gold_995,D.Line3,PO.Final_Weight,PO.Image_File_Directory,PO.Image_DB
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
                        Type,pd.Description,'',Selling_Price,D.Logo_Small,PO.Total_Money,PO.Total_Gold_995,D.Line3,PO.Final_Weight,PO.Image_File_Directory,PO.Image_DB
                             From Production_Details PD, Production_Order PO,Clients C ,Display D
                              where PO.Ref_Number=@PO_Number  and pd.Show_Prod_Sheet='1' and PO.Ref_Number=PD.PO_ID and PO.C_ID=C.ID
                                and PD.delete_Flag ='0' and PO.delete_Flag ='0' 
                    and type Not in ('Gold/Silver/Platinum','Black Diamond','Colored Stone','White Diamond')  "
        ' Substituting an empty string keeps the parameter defined when PO_Number was never set;
        ' an unset value then just matches an empty Ref_Number.
        SDA1.SelectCommand.Parameters.AddWithValue("@PO_Number", If(PO_Number, ""))
        Dim DataSet12 As New DataSet2
        ' The table name must match the DataSet2 table the report is designed against.
        SDA1.Fill(DataSet12, "Production_Order")
        objDataView = New DataView(DataSet12.Tables("Production_Order"))
        ' The embedded report is bound before the print attempt so the Catch fallback already has
        ' data.
        objXrpFilter.SetDataSource(objDataView)
        Dim report_file As New CrystalDecisions.CrystalReports.Engine.ReportDocument()
        Try
            ' The file name is appended directly, so Crystal_Report needs a trailing separator.
            report_file.Load(Frm_Main.Crystal_Report & "CR_Production_Order.rpt")
            report_file.SetDataSource(objDataView)
            report_file.Refresh()
            Dim setting As New Printing.PrinterSettings
            Dim PS As New Printing.PageSettings
            setting.PrinterName = Frm_Main.Printer_Cashier
            ' Printing goes silently to Printer_Cashier with default page settings; nothing is
            ' shown on screen.
            report_file.PrintToPrinter(setting, PS, False)
            report_file.Close()
            report_file.Dispose()
            Me.Close()
        Catch ex As Exception
            Me.CrystalReportViewer1.ReportSource = objXrpFilter
            Me.CrystalReportViewer1.Refresh()
            Me.CrystalReportViewer1.RefreshReport()
            report_file.Close()
            report_file.Dispose()
        End Try

    End Sub
End Class
