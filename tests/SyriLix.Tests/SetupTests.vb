''' <summary>J09-J10: setup master data (inventory attributes) and exchange / tax rates through their forms.</summary>
<Collection("Program")>
Public Class SetupTests

    <Fact>
    Public Sub J09_category_is_added_once_and_listed()
        Using d As New Dialogs
            Dim main As Frm_Main = MainWindow.Login("ADMIN", "admin")
            Dim category As Frm_Setup_Category = MainWindow.Opened(Sub() main.CategoryToolStripMenuItem.PerformClick()).OfType(Of Frm_Setup_Category).Single()
            Dim name As String = "T1 Rings " & Guid.NewGuid().ToString("N").Substring(0, 6)
            category.T_Category.Text = name
            category.Button1.PerformClick()
            Assert.Contains("Prefix is mandatory", d.Shown)
            category.T_Category.Text = name
            category.T_Pre_Fix.Text = "rg"
            category.T_VAT.Text = "11"
            category.Button1.PerformClick()
            Assert.Contains("Entry successfully Saved", d.Shown)
            Assert.Equal("RG", CStr(Session.Scalar("select Prefix from Setup_Category where Category=@p0", name)).Trim)
            Assert.Contains(category.DG.Rows.Cast(Of DataGridViewRow), Function(r) CStr(If(r.Cells(2).Value, "").ToString) = name)
            category.T_Category.Text = name
            category.T_Pre_Fix.Text = "rg"
            category.T_VAT.Text = "11"
            category.Button1.PerformClick()
            Assert.Contains("Category Already Exists!", d.Shown)
            Assert.Equal(1, CInt(Session.Scalar("select count(*) from Setup_Category where Category=@p0 and Delete_Flag='0'", name)))
            category.Dispose()
            main.Hide()
        End Using
    End Sub

    <Fact>
    Public Sub J10_tax_exchange_rate_is_saved_and_an_overlapping_one_refused()
        Using d As New Dialogs
            Dim main As Frm_Main = MainWindow.Login("ADMIN", "admin")
            Dim vat As Frm_Setup_VAT_Exchange_Rate = MainWindow.Opened(Sub() main.MI_SETUP_Tax_Exchange_Rate.PerformClick()).OfType(Of Frm_Setup_VAT_Exchange_Rate).Single()
            vat.B_Load.PerformClick()
            Assert.Contains(d.Shown, Function(m) m.Equals("Rate is Mandatory", StringComparison.OrdinalIgnoreCase))
            Dim before As Integer = CInt(Session.Scalar("select count(*) from Setup_VAT_Exchange_Rate where Delete_Flag='0'"))
            vat.DTP_Date_From.Value = Today.AddYears(5)
            vat.DTP_Date_To.Value = Today.AddYears(5)
            vat.T_Rate.Text = "89500"
            vat.B_Load.PerformClick()
            Assert.Equal(before + 1, CInt(Session.Scalar("select count(*) from Setup_VAT_Exchange_Rate where Delete_Flag='0'")))
            vat.T_Rate.Text = "90000"
            vat.B_Load.PerformClick()
            Assert.Contains("Exchange Rate Already Exists at this date Range !", d.Shown)
            Assert.Equal(before + 1, CInt(Session.Scalar("select count(*) from Setup_VAT_Exchange_Rate where Delete_Flag='0'")))
            vat.Dispose()
            main.Hide()
        End Using
    End Sub
End Class
