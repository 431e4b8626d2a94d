''' <summary>J11-J12: clients and suppliers saved by their forms and picked back through the look-up; Customer 360 (its lists) and its devices.</summary>
<Collection("Program")>
Public Class AccountsTests

    ''' <summary>A click on a look-up row as the grid delivers it.</summary>
    Private Shared Sub Pick(lookup As Frm_LookUp, row As Integer)
        lookup.DG.ClearSelection()
        lookup.DG.Rows(row).Selected = True
        GetType(DataGridView).GetMethod("OnCellContentClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(lookup.DG, {New DataGridViewCellEventArgs(2, row)})
    End Sub

    ''' <summary>The look-up lists what T_LookUp holds once Enter is pressed (the key is joined to B_Search_Click).</summary>
    Private Shared Function Search(click As Action, text As String) As Frm_LookUp
        click()
        Dialogs.Pump(200)
        Dim lookup As Frm_LookUp = Application.OpenForms.OfType(Of Frm_LookUp).Single(Function(f) f.Visible)
        lookup.T_LookUp.Text = text
        lookup.B_Search_Click(Nothing, Nothing)
        Return lookup
    End Function

    <Fact>
    Public Sub J11_Issue4_Issue8_client_saved_then_listed_and_chosen_in_the_look_up()
        Using d As New Dialogs
            Dim main As Frm_Main = MainWindow.Login("ADMIN", "admin")
            Dim name As String = "T1 Client " & Guid.NewGuid().ToString("N").Substring(0, 6)
            Dim client As Frm_Accounts_Client_New = MainWindow.Opened(Sub() main.NewClientToolStripMenuItem.PerformClick()).OfType(Of Frm_Accounts_Client_New).Single()
            client.B_Save1.PerformClick()
            Assert.Contains(d.Shown, Function(m) m.Equals("Name is Mandatory", StringComparison.OrdinalIgnoreCase))
            client.T_Name.Text = name
            client.T_Mobile.Text = "70" & Now.Ticks.ToString.Substring(10)
            client.B_Save1.PerformClick()
            Assert.Contains("Client successfully Saved", d.Shown)
            Assert.Equal(1, CInt(Session.Scalar("select count(*) from Clients where Name=@p0 and Delete_Flag='0'", name)))
            client.Dispose()

            Dim lookup As Frm_LookUp = Search(Sub() main.UpdateClientInformationToolStripMenuItem.PerformClick(), name)
            Assert.Equal(name, CStr(lookup.DG.Rows(0).Cells("Name").Value))
            Pick(lookup, 0)
            Dialogs.Pump(200)
            client = Application.OpenForms.OfType(Of Frm_Accounts_Client_New).Single(Function(f) f.Visible)
            Assert.Equal(name, client.T_Name.Text)
            Assert.True(client.B_Update1.Enabled)
            Assert.False(client.B_Save1.Enabled)
            client.Dispose()
            main.Hide()
        End Using
    End Sub

    <Fact>
    Public Sub J11_Issue4_supplier_saved_then_read_back_through_the_look_up()
        Using d As New Dialogs
            Dim main As Frm_Main = MainWindow.Login("ADMIN", "admin")
            Dim name As String = "T1 Supplier " & Guid.NewGuid().ToString("N").Substring(0, 6)
            Dim supplier As Frm_Accounts_Supplier_New = MainWindow.Opened(Sub() main.NewSupplierToolStripMenuItem.PerformClick()).OfType(Of Frm_Accounts_Supplier_New).Single()
            supplier.T_Name.Text = name
            supplier.T_Mobile.Text = "03123456"
            supplier.B_Save.PerformClick()
            Assert.Contains("Supplier successfully Saved", d.Shown)
            supplier.Dispose()
            supplier = MainWindow.Opened(Sub() main.NewSupplierToolStripMenuItem.PerformClick()).OfType(Of Frm_Accounts_Supplier_New).Single()
            supplier.T_Name.Text = name
            supplier.T_Mobile.Text = "03123456"
            supplier.B_Save.PerformClick()
            Assert.Contains("Supplier Already Exists", d.Shown)
            Assert.Equal(1, CInt(Session.Scalar("select count(*) from Suppliers where Name=@p0 and Delete_Flag='0'", name)))
            supplier.Dispose()

            Dim lookup As Frm_LookUp = Search(Sub() main.UpdateSupplierInformationToolStripMenuItem.PerformClick(), name)
            Pick(lookup, 0)
            Dialogs.Pump(200)
            supplier = Application.OpenForms.OfType(Of Frm_Accounts_Supplier_New).Single(Function(f) f.Visible)
            Assert.Equal(name, supplier.T_Name.Text)
            Assert.Equal("03123456", supplier.T_Mobile.Text)
            supplier.Dispose()
            main.Hide()
        End Using
    End Sub

    <Fact>
    Public Sub J12_Issue6_Customer_360_lists_and_the_devices_report_none()
        Using d As New Dialogs
            Dim main As Frm_Main = MainWindow.Login("ADMIN", "admin")
            Dim name As String = "T1 C360 " & Guid.NewGuid().ToString("N").Substring(0, 6)
            Dim client As Frm_Accounts_Client_New = MainWindow.Opened(Sub() main.NewClientToolStripMenuItem.PerformClick()).OfType(Of Frm_Accounts_Client_New).Single()
            client.T_Name.Text = name
            client.T_Mobile.Text = "71" & Now.Ticks.ToString.Substring(10)
            client.B_Save1.PerformClick()
            client.Dispose()
            Dim admin As Frm_Admin_Tool_Control = MainWindow.Opened(Sub() main.MI_Admin_Portal.PerformClick(), 500).OfType(Of Frm_Admin_Tool_Control).Single()
            If Not admin.TG_Customer_360.Checked Then MainWindow.Click_Toggle(admin.TG_Customer_360)
            admin.Dispose()
            main = MainWindow.Login("ADMIN", "admin")
            Dim lookup As Frm_LookUp = Search(Sub() main.BP_360.PerformClick(), name)
            Dim c360 As Frm_Customer_360 = MainWindow.Opened(Sub() Pick(lookup, 0), 500).OfType(Of Frm_Customer_360).Single()
            c360.T_Search_Barcode.Text = "NO SUCH BARCODE"
            c360.B_SALES_DETAILS.PerformClick()
            Assert.Equal(0, CType(c360.DG.DataSource, DataTable).Rows.Count)
            ' The lists with pictures (repairs, collection, wishlist) show them in an image column.
            Dim barcode As String = "W" & Guid.NewGuid().ToString("N").Substring(0, 7).ToUpper
            Session.Table("insert into Inventory (Barcode, Description, Qty, Delete_Flag) values (@p0, 'WISHED RING', 1, '0')", barcode)
            Session.Table("insert into Clients_Wishlist (C_ID, Barcode, Delete_Flag) values (@p0, @p1, '0')", Session.Scalar("select ID from Clients where Name=@p0", name), barcode)
            For Each list As Button In {c360.B_Repairs_Custom_Order, c360.B_Collection_Remaining_Items, c360.B_Client_Wishlist}
                Session.Click(list)
                Assert.IsType(Of DataGridViewImageColumn)(c360.DG.Columns("Image_DB"))
            Next
            Assert.Equal(barcode, c360.DG.Item("Barcode", 0).Value.ToString)
            c360.Dispose()
            lookup.Dispose()
            admin = MainWindow.Opened(Sub() main.MI_Admin_Portal.PerformClick(), 500).OfType(Of Frm_Admin_Tool_Control).Single()
            MainWindow.Click_Toggle(admin.TG_Customer_360)
            admin.Dispose()

            Dim finger As Frm_Finger_Enrollment = MainWindow.Opened(Sub() Session.Forms.Frm_Finger_Enrollment.Show()).OfType(Of Frm_Finger_Enrollment).Single()
            Assert.Contains("No fingerprint reader is attached", finger.L_Status.Text)
            finger.Dispose()
            Dim face As Frm_FaceMatching = MainWindow.Opened(Sub() Session.Forms.Frm_FaceMatching.Show()).OfType(Of Frm_FaceMatching).Single()
            Assert.Equal("No DirectShow devices found", face.CB_Camera.Text)
            face.Dispose()
            main.Hide()
        End Using
    End Sub

    ''' <summary>
    ''' J12 anniversary types: a type added is picked from the list back into its box and renamed by Update (the
    ''' pick and the rename once read the hidden ID column instead of the type).
    ''' </summary>
    <Fact>
    Public Sub J12_anniversary_type_added_picked_and_renamed()
        Using d As New Dialogs With {.Answer = DialogResult.Yes}
            Dim main As Frm_Main = MainWindow.Login("ADMIN", "admin")
            Dim types As Frm_Setup_Anniversary_Type = MainWindow.Opened(Sub() main.ToolStripMenuItem3.PerformClick()).OfType(Of Frm_Setup_Anniversary_Type).Single()
            Dim name As String = "T1A" & Guid.NewGuid().ToString("N").Substring(0, 6).ToUpper
            types.T_Type.Text = name
            types.B_Add.PerformClick()
            Dim row As Integer = types.DG.Rows.Cast(Of DataGridViewRow).Single(Function(r) CStr(If(r.Cells(2).Value, "").ToString) = name).Index
            types.DG.ClearSelection()
            types.DG.Rows(row).Selected = True
            GetType(DataGridView).GetMethod("OnCellContentClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(types.DG, {New DataGridViewCellEventArgs(0, row)})
            Assert.Equal(name, types.T_Type.Text)
            types.T_Type.Text = name & " RENAMED"
            types.B_Update.PerformClick()
            Assert.Equal(1, CInt(Session.Scalar("select count(*) from Setup_Anniversary_Type where Type=@p0 and Delete_Flag='0'", name & " RENAMED")))
            Assert.Equal(0, CInt(Session.Scalar("select count(*) from Setup_Anniversary_Type where Type=@p0", name)))
            types.Dispose()
            main.Hide()
        End Using
    End Sub
End Class
