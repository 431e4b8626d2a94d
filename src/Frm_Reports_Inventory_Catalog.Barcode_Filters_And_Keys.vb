' Turns the barcode and external-reference values listed in the catalog grids into SQL IN-list
' fragments. These are stored in MyBarcodeFilter and MyBarcodeFilter_Match, and each begins with "
' and " so it can be appended to an existing WHERE clause. Category and supplier combo text is
' resolved to a row ID through a parameterised lookup, routed through DG_TEMP into CT_ID or S_ID.
' The two entry boxes reject apostrophes, and on Enter they call B_Add_Multiple_Barcode_Click and
' reset both boxes.
Imports System.ComponentModel

Imports System.Data
Imports System.Data.SqlClient

Partial Public Class Frm_Reports_Inventory_Catalog
    Inherits System.Windows.Forms.Form



    ''' <summary>
    ''' Builds two quoted lists from DG_Catalog_Barcodes, one from the Barcode column and one from
    ''' the External column. It then combines whichever are non-empty into MyBarcodeFilter.
    ''' </summary>
    Public Sub Filter_My_Barcodes()

        Dim comma As String = ","
        ' Despite its name, comma_end is the single quote that wraps each value.
        Dim comma_end As String = "'"

        Dim Built_Condition As String = ""
        Dim Vendor_Barcode As String = ""
        Dim External_Ref_Number As String = ""


        For Each row As DataGridViewRow In DG_Catalog_Barcodes.Rows
            If Not row.IsNewRow Then
                ' Blank cells are skipped. Apostrophes are doubled, so O'K becomes O''K inside the
                ' SQL literal.
                If DG_Catalog_Barcodes("Barcode", row.Index).Value.ToString() <> "" Then

                    Built_Condition = Built_Condition & comma_end & DG_Catalog_Barcodes("Barcode", row.Index).Value.ToString().Replace("'", "''") & comma_end & comma
                End If
            End If
        Next

        If Built_Condition <> "" Then
            ' Drops the first quote and the trailing "'," pair. For example, "'A','B'," (8 chars)
            ' becomes Substring(1,5) = "A','B", and a single "'A'," becomes "A".
            Built_Condition = Built_Condition.Substring(1, Built_Condition.Length - 3)
        End If
        ' Reset first, so when both lists are empty the filter stays blank rather than keeping an
        ' earlier value.
        MyBarcodeFilter = ""
        Vendor_Barcode = Built_Condition

        'External_Ref_Number
        Built_Condition = ""
        For Each row As DataGridViewRow In DG_Catalog_Barcodes.Rows
            If Not row.IsNewRow Then
                If DG_Catalog_Barcodes("External", row.Index).Value.ToString() <> "" Then

                    Built_Condition = Built_Condition & comma_end & DG_Catalog_Barcodes("External", row.Index).Value.ToString().Replace("'", "''") & comma_end & comma
                End If
            End If
        Next

        If Built_Condition <> "" Then
            ' Same trim as the Barcode list, for the External values.
            Built_Condition = Built_Condition.Substring(1, Built_Condition.Length - 3)
        End If

        External_Ref_Number = Built_Condition
        'External_Ref_Number


        If External_Ref_Number <> "" And Vendor_Barcode <> "" Then
            ' The outer comma_end quotes restore the quotes removed by the trim. Both IN tests are
            ' ORed inside parentheses so the leading "and" applies to the whole group.
            MyBarcodeFilter = " and ( Barcode in ( " & comma_end & Vendor_Barcode & comma_end & ") or External_Ref_Number in ( " & comma_end & External_Ref_Number & comma_end & ")  ) "
        ElseIf External_Ref_Number <> "" Then
            MyBarcodeFilter = " and  External_Ref_Number in ( " & comma_end & External_Ref_Number & comma_end & ")  "
        ElseIf Vendor_Barcode <> "" Then
            MyBarcodeFilter = " and Barcode in ( " & comma_end & Vendor_Barcode & comma_end & ")  "
        Else
            'nothing
        End If
    End Sub
    'filter_my_barcodes_match
    Public Sub Filter_My_Barcodes_Match()

        Dim comma As String = ","
        Dim comma_end As String = "'"

        Dim Built_Condition As String = ""


        ' Same list building as Filter_My_Barcodes, but it reads only the Barcode column of
        ' DG_Match_Result.
        For Each row As DataGridViewRow In DG_Match_Result.Rows
            If Not row.IsNewRow Then
                If DG_Match_Result("Barcode", row.Index).Value.ToString() <> "" Then

                    Built_Condition = Built_Condition & comma_end & DG_Match_Result("Barcode", row.Index).Value.ToString().Replace("'", "''") & comma_end & comma
                End If
            End If
        Next

        If Built_Condition <> "" Then
            Built_Condition = Built_Condition.Substring(1, Built_Condition.Length - 3)
        End If


        ' MyBarcodeFilter_Match is only assigned when at least one barcode exists. With an empty
        ' grid it keeps whatever value it already had.
        If Built_Condition <> "" Then
            MyBarcodeFilter_Match = " and Barcode in ( " & comma_end & Built_Condition & comma_end & ")  "
        End If
    End Sub
    Private Sub CB_S_Category_TextChanged(sender As System.Object, e As System.EventArgs) Handles CB_S_Category.TextChanged
        Try

            ' Looks up the ID of an undeleted category whose name equals the current combo text
            ' exactly.
            sql = " Select ID FROM Setup_Category where Category =@Category and delete_flag ='0'  "
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Category", CB_S_Category.Text)
            adp = New SqlDataAdapter(cmd)
            Dim dt As New DataTable
            con.Open()
            ' ExecuteNonQuery runs the select once before Fill runs it again. Only Fill supplies
            ' the rows.
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
            con.Close()
            DG_TEMP.DataSource = dt
            ' When nothing matches, Rows(0) throws and control goes to the Catch block. A
            ' connection failure ends up there as well.
            CT_ID = DG_TEMP.Rows(0).Cells(0).Value.ToString
        Catch
            con.Close()
            ' Clearing the text raises TextChanged again, which runs the lookup with an empty
            ' name.
            CB_S_Category.Text = ""
            CT_ID = ""
        End Try
    End Sub
    Private Sub CB_Supplier_TextChanged(sender As System.Object, e As System.EventArgs) Handles CB_Supplier.TextChanged
        Try

            sql = " Select ID FROM Suppliers where Name =@Name and delete_flag ='0'  "
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Name", CB_Supplier.Text)
            adp = New SqlDataAdapter(cmd)
            Dim dt As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
            con.Close()
            DG_TEMP.DataSource = dt
            ' Same pattern as the category lookup, against Suppliers. A missing match clears the
            ' combo text and S_ID.
            S_ID = DG_TEMP.Rows(0).Cells(0).Value.ToString
        Catch
            con.Close()
            CB_Supplier.Text = ""
            S_ID = ""
        End Try
    End Sub

    Private Sub Frm_Reports_Inventory_Catalog_FormClosing(sender As System.Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' The form is disposed as it closes, and then a full garbage collection is forced.
        Me.Dispose()
        GC.Collect()
    End Sub

    Private Sub T_Catalog_Barcode_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles T_Catalog_Barcode.KeyPress
        ' Apostrophes are never accepted into the barcode box.
        If Asc(e.KeyChar) = Asc("'") Then
            e.Handled = True
        Else
            e.Handled = False
        End If


        ' Enter arrives as character code 13, which equals Keys.Enter. It adds the entry, empties
        ' both boxes, and returns focus here for the next scan.
        If Asc(e.KeyChar) = Keys.Enter Then
            B_Add_Multiple_Barcode_Click(Nothing, Nothing)
            T_Catalog_Barcode.Clear()
            T_Catalog_External.Clear()
            T_Catalog_Barcode.Focus()
        Else
        End If
    End Sub
    Private Sub T_Catalog_External_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles T_Catalog_External.KeyPress
        If Asc(e.KeyChar) = Asc("'") Then
            e.Handled = True
        Else
            e.Handled = False
        End If


        If Asc(e.KeyChar) = Keys.Enter Then
            B_Add_Multiple_Barcode_Click(Nothing, Nothing)
            T_Catalog_Barcode.Clear()
            T_Catalog_External.Clear()
            ' Focus returns to the External box, so repeated external references can be entered
            ' without clicking.
            T_Catalog_External.Focus()

        Else
        End If
    End Sub

End Class
