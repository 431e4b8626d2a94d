Imports System.IO

''' <summary>J26-J36: sales orders and invoices, returns, quotations, consignment, layaway, simulation, wholesale, online orders.</summary>
<Collection("Program")>
Public Class SalesTests

    ''' <summary>J26 + issues 5, 7: a gold piece sold for cash through Sales New; the invoice print shows and exports its rows.</summary>
    <Fact>
    Public Sub Sales_order_cash_invoice_prints_and_exports()
        Login()
        Dim client As String = Unique("SO CLIENT")
        NewClient(client, "0")
        Using d As New Dialogs
            Dim barcode As String = IntakeGoldItem(d, "3", "10")
            d.Shown.Clear()
            Dim so As Frm_Operations_Sales_Order = Forms.Frm_Operations_Sales_Order
            so.Receiver = "New Order"
            so.Show()
            Dialogs.Pump()
            so.BP_Load_Client.PerformClick()
            Dialogs.Pump()
            PickInLookUp(client)
            so.T_S_Barcode.Text = barcode
            so.B_Search.PerformClick()
            Dialogs.Pump()
            so.DG_Main.Rows(0).Selected = True
            so.DG_Main_CellContentClick(Nothing, Nothing)
            Dialogs.Pump()
            so.CB_Print_A4.Checked = True
            d.Answer = DialogResult.Yes
            so.B_Cash.PerformClick()
            Dialogs.Pump(800)
            Assert.Empty(d.Shown)
            Assert.Equal(1, CInt(Scalar("select count(*) from Order_Details where Barcode=@p0 and Delete_Flag='0'", barcode)))
            Assert.Equal(0D, CDec(Scalar("select Qty from Inventory where Barcode=@p0", barcode)))

            Dim print As Frm_Print_Invoice_A4_Dynamic = Application.OpenForms.OfType(Of Frm_Print_Invoice_A4_Dynamic).Single()
            Dim grid As DataGridView = print.CrystalReportViewer1.Controls.OfType(Of DataGridView).First()
            Assert.Equal(barcode, grid.Rows(0).Cells("Barcode").Value.ToString)
            Assert.Equal(client, grid.Rows(0).Cells("Client_Name").Value.ToString)
            Dim dir As String = Path.Combine(Path.GetTempPath(), "t2-inv-" & Guid.NewGuid().ToString("N")) & Path.DirectorySeparatorChar
            Forms.Frm_Main.Invoice_Directory = dir
            print.Export_Invoice()
            Dim pdf As String = Directory.GetFiles(dir, "INV*.pdf").Single()
            Assert.Contains(client, File.ReadAllText(pdf))
            print.Close()
            For Each f As Form In Application.OpenForms.OfType(Of Frm_Accounts_Client_Receipt_Voucher).ToList()
                f.Close()
            Next
        End Using
    End Sub

    ''' <summary>One job each: the order form its menu opens loads its lists without an error (J27 opens through its look-up).</summary>
    <Theory>
    <InlineData("J27", "Frm_Lookup_Invoice_Return")>
    <InlineData("J28", "Frm_Operations_Quotation_Order")>
    <InlineData("J29", "Frm_Operations_Consignment_Order")>
    <InlineData("J31", "Frm_Operations_Sales_Simulation")>
    <InlineData("J32", "Frm_Operations_Diamonds_Sales_Simple_Form")>
    <InlineData("J33", "Frm_Operations_WholeSale3")>
    <InlineData("J34", "Frm_Operations_Online_Order")>
    <InlineData("J35", "Frm_Operations_Torrinia_Online_Integration")>
    <InlineData("J36", "Frm_Shopify_Set_Items_Mapping")>
    Public Sub Job_form_opens_and_loads(job As String, form As String)
        Login()
        Using d As New Dialogs
            Dim f As Form = CType(Activator.CreateInstance(GetType(Frm_LOGO).Assembly.GetType("SyriLix." & form)), Form)
            Dim errors As List(Of String) = OpenForm(f)
            Assert.True(errors.Count = 0, job & " " & form & ": " & String.Join(vbLf, errors))
            Assert.True(f.Visible, job & " " & form & " closed itself: " & String.Join("|", d.Shown))
            f.Close()
        End Using
    End Sub
End Class
