''' <summary>Rules the jobs rest on that the opening sweep of the menus found broken.</summary>
<Collection("Program")>
Public Class SweepTests
    ''' <summary>
    ''' Setup: a tab caption saved in Setup Headers (row 1 of RT_HEADER, upper-cased) heads the services grid of
    ''' Service Management, which lists the ten button rows of the tab; a tab with a button on no service lists the other
    ''' rows, and each opens and saves its own service.
    ''' </summary>
    <Fact>
    Public Sub service_tab_caption_saved_and_its_button_rows_listed()
        Login()
        Dim caption As String = Guid.NewGuid().ToString("N").Substring(0, 8)
        Using d As New Dialogs With {.Answer = DialogResult.Yes}
            Dim header As New Frm_Setup_Header()
            Assert.Empty(OpenForm(header))
            header.T_Col5.Text = caption
            header.B_Col5.PerformClick()
            Dialogs.Pump()
            header.Close()
            Dim services As New Frm_Setup_Services()
            Assert.Empty(OpenForm(services))
            Assert.Equal(caption.ToUpper, services.DG_FAST_HEADER.Item(4, 0).Value.ToString)
            Assert.Equal(10, services.DG_Menu.Rows.Count)
            services.Close()
            ' A tab whose first button points at no service lists nine rows; the first listed row opens its own
            ' stock-linked service, which a price of only a dot does not save, a new price saves with its link and an
            ' untick saves unlinked.
            Dim linked As String = Scalar("insert into Setup_Description (Description, Cost_Price, Selling_Price, Delete_Flag, Link_Stock, Barcode, Fore_Color, Back_Color, VAT_Percentage, Dynamic_Pricing) values (@p0, 0, 0, '0', '1', @p0, '255,0,0,0', '255,255,255,255', 0, '0'); select scope_identity()", caption).ToString
            Table("update da_fast_sales set C1='-1' where Type='14' and Row=131; update da_fast_sales set C1=@p0 where Type='14' and Row=132", linked)
            Dim menu As Frm_Setup_Services = Forms.Frm_Setup_Services
            Assert.Empty(OpenForm(menu))
            menu.DG_FAST_HEADER.CurrentCell = menu.DG_FAST_HEADER(6, 1)
            NoErrors(Sub() Raise(menu, "DG_FAST_HEADER_CellClick", New DataGridViewCellEventArgs(6, 1)))
            Assert.Equal(9, menu.DG_Menu.Rows.Count)
            menu.DG_Menu.CurrentCell = menu.DG_Menu(0, 0)
            NoErrors(Sub() Raise(menu, "DG_Menu_CellDoubleClick", New DataGridViewCellEventArgs(0, 0)))
            Dim details As Frm_Setup_Service_Details = Forms.Frm_Setup_Service_Details
            Assert.Equal(caption, details.T_Description.Text)
            details.T_Selling_Price.Text = "."
            NoErrors(Sub() details.Button3.PerformClick())
            details.T_Selling_Price.Text = "15"
            NoErrors(Sub() details.Button3.PerformClick())
            Assert.Equal({"15", "1", linked, "-1"}, {CDec(Scalar("select Selling_Price from Setup_Description where ID=@p0", linked)).ToString("0"), Scalar("select Link_Stock from Setup_Description where ID=@p0", linked).ToString.Trim, Scalar("select C1 from da_fast_sales where Type='14' and Row=132").ToString, Scalar("select C1 from da_fast_sales where Type='14' and Row=131").ToString})
            menu.DG_Menu.CurrentCell = menu.DG_Menu(0, 0)
            NoErrors(Sub() Raise(menu, "DG_Menu_CellDoubleClick", New DataGridViewCellEventArgs(0, 0)))
            details = Forms.Frm_Setup_Service_Details
            details.CB_Link_To_Stock.Checked = False
            NoErrors(Sub() details.Button3.PerformClick())
            Assert.Equal("0", Scalar("select Link_Stock from Setup_Description where ID=@p0", linked).ToString.Trim)
            Table("update da_fast_sales set C1='0' where Type='14' and Row in (131, 132)")
            menu.Close()
        End Using
    End Sub

    ''' <summary>
    ''' Load Produced Items lists with its picture column after the designer's image column (Mono's grid makes none
    ''' for the byte() field); the next Load Inventory Report has the columns where the report reads them by index; Load
    ''' Catalog runs.
    ''' </summary>
    <Fact>
    Public Sub produced_items_then_inventory_report_and_catalog_load()
        Login()
        Using d As New Dialogs
            Dim barcode As String = Intake(d, "2.5")
            Dim f As New Frm_Reports_Inventory_New()
            Assert.Empty(OpenForm(f))
            NoErrors(Sub() f.Button6.PerformClick())
            Assert.IsType(Of DataGridViewImageColumn)(f.DG.Columns(1))
            f.T_S_REF_NUMBER.Text = barcode
            NoErrors(Sub() f.B_Load_Inv_Report.PerformClick())
            Assert.Equal(barcode, f.DG.Item(2, 0).Value.ToString)
            f.Close()
            Dim c As New Frm_Reports_Inventory_Catalog()
            Assert.Empty(OpenForm(c))
            NoErrors(Sub() c.B_Load_Catalog.PerformClick())
            c.Close()
        End Using
    End Sub
End Class
