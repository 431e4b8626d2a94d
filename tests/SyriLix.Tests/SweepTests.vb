''' <summary>Rules the jobs rest on that the opening sweep of the menus found broken.</summary>
<Collection("Program")>
Public Class SweepTests
    ''' <summary>
    ''' J38 setup: a tab caption saved in Setup Headers (row 1 of RT_HEADER, upper-cased) heads the services grid of
    ''' Service Management, which lists the ten button rows of the tab.
    ''' </summary>
    <Fact>
    Public Sub J38_service_tab_caption_saved_and_its_button_rows_listed()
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
        End Using
    End Sub

    ''' <summary>
    ''' J25: Load Produced Items lists with its picture column after the designer's image column (Mono's grid makes none
    ''' for the byte() field); the next Load Inventory Report has the columns where the report reads them by index; Load
    ''' Catalog runs.
    ''' </summary>
    <Fact>
    Public Sub J25_produced_items_then_inventory_report_and_catalog_load()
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
