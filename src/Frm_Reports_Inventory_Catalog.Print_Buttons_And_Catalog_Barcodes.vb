' Runs the catalog report screen's lookups, print buttons and barcode list. The two combo handlers
' turn a chosen supplier or category name into its ID. They query SQL Server through the shared
' con, cmd and adp fields and pass the result through the DG_TEMP grid into S_ID or CT_ID. Each
' print button sets Source, calls Print_Report, then gives the chosen print form a receiver string
' and shows it. Frm_Main.Dynamic_Print_Layouts decides which print form is used. Barcode rows are
' added from two text boxes and removed by clicking a cell's content.
Imports System.ComponentModel
Imports System.Data.SqlClient
Imports System.Drawing.Printing

Partial Public Class Frm_Reports_Inventory_Catalog
    Inherits System.Windows.Forms.Form

    Private Sub CB_Supplier_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CB_Supplier.SelectedIndexChanged
        Try
            ' Only rows whose delete_flag is '0' match, so a deleted supplier with the same name
            ' yields no ID.
            sql = " Select ID FROM Suppliers where Name =@Name and delete_flag ='0'  "
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Name", CB_Supplier.Text)
            adp = New SqlDataAdapter(cmd)

            Dim Dt = New DataTable()
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(Dt)
            con.Close()
            DG_TEMP.DataSource = Dt
            ' The first cell of the first row becomes S_ID; when the name matches nothing, Item(0,
            ' 0) throws and the Catch below runs instead.
            S_ID = DG_TEMP.Item(0, 0).Value.ToString

        Catch
            ' Closing here leaves con closed for the next query if the failure came after Open.
            ' Clearing both the combo text and S_ID keeps a stale ID from surviving.
            con.Close()
            CB_Supplier.Text = ""
            S_ID = ""
        End Try
    End Sub
    Private Sub B_Print2_Click(sender As Object, e As EventArgs) Handles B_Print2.Click
        ' Source is set before Print_Report is called, and receiver is set before Show, so both
        ' are in place when the report and the print form run.
        Source = "Catalog PO"
        Print_Report()
        ' A trimmed value of exactly "1" picks the dynamic layout form; any other value, including
        ' blank, falls back to Frm_Print_Inventory.
        If Frm_Main.Dynamic_Print_Layouts.Trim = "1" Then
            Frm_Print_Inventory_Dyanmic.receiver = "Catalog PO"
            Frm_Print_Inventory_Dyanmic.Show()
        Else
            Frm_Print_Inventory.receiver = "Catalog PO"
            Frm_Print_Inventory.Show()
        End If
    End Sub

    Private Sub CB_S_Category_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CB_S_Category.SelectedIndexChanged
        Try
            sql = " Select ID FROM Setup_Category where Category =@Category and delete_flag ='0'  "
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Category", CB_S_Category.Text)
            adp = New SqlDataAdapter(cmd)

            Dim Dt = New DataTable()
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(Dt)
            con.Close()
            DG_TEMP.DataSource = Dt
            ' An unmatched category throws here, as in the supplier lookup, and the Catch blanks
            ' CB_S_Category and CT_ID.
            CT_ID = DG_TEMP.Item(0, 0).Value.ToString

        Catch
            con.Close()
            CB_S_Category.Text = ""
            CT_ID = ""
        End Try
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles B_Print_WS.Click
        Source = "Catalog WS"
        Print_Report()
        If Frm_Main.Dynamic_Print_Layouts.Trim = "1" Then
            Frm_Print_Inventory_Dyanmic.receiver = "Catalog WS"
            Frm_Print_Inventory_Dyanmic.Show()
        Else
            Frm_Print_Inventory.receiver = "Catalog WS"
            Frm_Print_Inventory.Show()
        End If
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Source = "Catalog Customs"
        Print_Report()
        If Frm_Main.Dynamic_Print_Layouts.Trim = "1" Then
            Frm_Print_Inventory_Dyanmic.receiver = "Catalog Customs"
            Frm_Print_Inventory_Dyanmic.Show()
        Else
            Frm_Print_Inventory.receiver = "Catalog Customs"
            Frm_Print_Inventory.Show()
        End If
    End Sub

    Private Sub Button1_Click_1(sender As Object, e As EventArgs) Handles Button1.Click
        Source = "Catalog Lite"
        Print_Report()
        If Frm_Main.Dynamic_Print_Layouts.Trim = "1" Then
            Frm_Print_Inventory_Dyanmic.receiver = "Catalog Lite"
            Frm_Print_Inventory_Dyanmic.Show()
        Else
            Frm_Print_Inventory.receiver = "Catalog Lite"
            Frm_Print_Inventory.Show()
        End If
    End Sub

    Private Sub Button3_Click_1(sender As Object, e As EventArgs) Handles Button3.Click
        Source = "Catalog ROW2"
        Print_Report()
        If Frm_Main.Dynamic_Print_Layouts.Trim = "1" Then
            Frm_Print_Inventory_Dyanmic.receiver = "Catalog ROW2"
            Frm_Print_Inventory_Dyanmic.Show()
        Else
            Frm_Print_Inventory.receiver = "Catalog ROW2"
            Frm_Print_Inventory.Show()
        End If
    End Sub

    Sub B_Add_Multiple_Barcode_Click(sender As Object, e As EventArgs) Handles BP_Add_Multiple_Barcode.Click
        Dim newrow As New DataGridViewRow
        newrow.CreateCells(DG_Catalog_Barcodes)
        ' Column 0 is left empty, column 1 takes the barcode and column 2 the external code; texts
        ' "123" and "X9" give a row of (empty, "123", "X9").
        newrow.Cells(1).Value = T_Catalog_Barcode.Text
        newrow.Cells(2).Value = T_Catalog_External.Text
        DG_Catalog_Barcodes.Rows.Add(newrow)
    End Sub

    Private Sub DG_Catalog_Barcodes_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG_Catalog_Barcodes.CellContentClick
        Try
            ' Any click on cell content deletes the first selected row, which need not be the
            ' clicked row; exceptions from the removal are discarded.
            If DG_Catalog_Barcodes.SelectedRows.Count > 0 Then
                Dim row As DataGridViewRow = DG_Catalog_Barcodes.SelectedRows(0)
                DG_Catalog_Barcodes.Rows.Remove(row)
            End If
        Catch
        End Try
    End Sub

    Private Sub B_Print_Click(sender As Object, e As EventArgs) Handles B_Print.Click
        Source = "Catalog"
        Print_Report()
        If Frm_Main.Dynamic_Print_Layouts.Trim = "1" Then
            ' Source stays "Catalog" in both branches, so only the receiver tells the priced and
            ' unpriced variants apart.
            If CB_Show_Selling_Price.Checked = True Then
                Frm_Print_Inventory_Dyanmic.receiver = "Catalog"
            Else
                Frm_Print_Inventory_Dyanmic.receiver = "Catalog No Price"
            End If
            Frm_Print_Inventory_Dyanmic.Show()
        Else
            If CB_Show_Selling_Price.Checked = True Then
                Frm_Print_Inventory.receiver = "Catalog"
            Else
                Frm_Print_Inventory.receiver = "Catalog No Price"
            End If
            Frm_Print_Inventory.Show()
        End If
    End Sub

    Private Sub T_Catalog_Barcode_TextChanged(sender As Object, e As EventArgs) Handles T_Catalog_Barcode.TextChanged

    End Sub
End Class
