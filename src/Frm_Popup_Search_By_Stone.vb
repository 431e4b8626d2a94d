''' <summary>
''' Popup that searches inventory by stone details (certificate number, import barcode, carat) plus
''' an optional entry-date range, lists the matching items in a grid, and copies a chosen row's
''' barcode into the production maintenance form's barcode box before closing. Load creates the
''' connection that each search opens and closes itself. Pressing Enter in any criteria box or on
''' the search button runs the same search.
''' </summary>
Public Class Frm_Popup_Search_By_Stone

    Private Sub B_CLOSE_Click(sender As Object, e As EventArgs) Handles B_CLOSE.Click
        Me.Close()
    End Sub


    Private Sub Frm_Popup_Search_By_Stone_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        ApplyHoverTranslations(Me)
        con = New SqlClient.SqlConnection
        ' The connection string is the first entry in the application's appSettings.
        con.ConnectionString = System.Configuration.ConfigurationManager.AppSettings.Get(0)

        ' Keeps the popup above the form that opened it.
        Me.TopMost = True
    End Sub

    Dim sql As String
    Dim con As SqlClient.SqlConnection
    Dim cmd As SqlClient.SqlCommand
    Dim adp As SqlClient.SqlDataAdapter
    Private Sub B_SEARCH_Click(sender As Object, e As EventArgs) Handles B_SEARCH.Click
        ' At least one of the three criteria is required, so a date range alone never runs a
        ' search.
        If T_BARCODE.Text = "" And T_CARAT.Text = "" And T_CERTIFICATE_NUMBER.Text = "" Then
            LocalizedMsgBox("Input is mandatory!")
            Exit Sub
        End If

        ' Joins stone details to inventory on Inv_ST_MID and keeps only detail rows whose
        ' delete_Flag is '0'. Each filter below appends its own condition and parameter.
        sql = "Select I.Barcode,I.Description,I.Qty,I.Warehouse from Inventory_Stone_Details ID,Inventory I
                Where i.Inv_ST_MID = ID.Inv_ST_MID  and id.delete_Flag='0' "

        cmd = New SqlClient.SqlCommand()
        If T_CERTIFICATE_NUMBER.Text <> "" Then
            ' Certificate numbers match anywhere in the value, while barcode and carat must match
            ' exactly.
            sql += " and Id.Certificate_Number like '%' + @Certificate_Number + '%' "
            cmd.Parameters.AddWithValue("@Certificate_Number", T_CERTIFICATE_NUMBER.Text)
        End If
        If T_BARCODE.Text <> "" Then
            sql += " and Id.Import_Barcode=@Import_Barcode "
            cmd.Parameters.AddWithValue("@Import_Barcode", T_BARCODE.Text)
        End If
        If T_CARAT.Text <> "" Then
            sql += " and Id.Carat=@Carat "
            cmd.Parameters.AddWithValue("@Carat", T_CARAT.Text)
        End If


        If CB_ALL_DATES.Checked = False Then
            sql += "  And I.entry_date between @From_Date and @To_Date "
            cmd.Parameters.AddWithValue("@From_Date", DTP_From.Value.Date)
            ' Widens the end date to 23:59:59 of that day, so entries made during the final day
            ' are included.
            cmd.Parameters.AddWithValue("@To_Date", DTP_TO.Value.Date.AddSeconds(86399))
        End If

        ' There is no leading space here, so this relies on every earlier fragment ending with
        ' one.
        sql += "order by ID.ID Asc"

        cmd.CommandText = sql
        cmd.Connection = con
        adp = New SqlClient.SqlDataAdapter(cmd)
        Dim dt As New DataTable
        con.Open()
        Try
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
        Finally
            ' Closes the connection even if the fill throws.
            con.Close()
        End Try
        DG.DataSource = dt
        ' Column 0 is Barcode, following the order of the SELECT list.
        DG.Columns.Item(0).Width = 120
    End Sub

    Private Sub DG_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG.CellContentClick
        Try

            ' Reads the barcode from the first selected row rather than from the clicked cell. Any
            ' failure is ignored, and the popup then stays open.
            Frm_Operations_Inventory_Maintenance_Production.T_S_Barcode.Text = DG.Item("Barcode", DG.SelectedRows.Item(0).Index).Value.ToString.Trim()
            Me.Close()


        Catch
        End Try
    End Sub

    Private Sub B_SEARCH_KeyPress(sender As Object, e As KeyPressEventArgs) Handles B_SEARCH.KeyPress
        If Asc(e.KeyChar) = Keys.Enter Then
            ' Passes Nothing because the search handler never reads its arguments.
            B_SEARCH_Click(Nothing, Nothing)
        End If
    End Sub

    Private Sub T_CARAT_TextChanged(sender As Object, e As EventArgs) Handles T_CARAT.TextChanged
    End Sub

    Private Sub T_CARAT_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_CARAT.KeyPress
        If Asc(e.KeyChar) = Keys.Enter Then
            B_SEARCH_Click(Nothing, Nothing)
        End If
    End Sub

    Private Sub T_CERTIFICATE_NUMBER_TextChanged(sender As Object, e As EventArgs) Handles T_CERTIFICATE_NUMBER.TextChanged
    End Sub

    Private Sub T_CERTIFICATE_NUMBER_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_CERTIFICATE_NUMBER.KeyPress
        If Asc(e.KeyChar) = Keys.Enter Then
            B_SEARCH_Click(Nothing, Nothing)
        End If
    End Sub

    Private Sub T_BARCODE_TextChanged(sender As Object, e As EventArgs) Handles T_BARCODE.TextChanged
    End Sub

    Private Sub T_BARCODE_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_BARCODE.KeyPress
        If Asc(e.KeyChar) = Keys.Enter Then
            B_SEARCH_Click(Nothing, Nothing)
        End If
    End Sub
End Class
