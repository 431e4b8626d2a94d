' Prints the cashier invoice through Crystal Reports and stages a customer label in the Z_Barcode
' table before handing it to PrintJobStatusMonitor. It also runs the quantity keypad, the remarks
' toggle, header-grid selection, VAT totals and the lookup of the selected employee's ID. Keypad
' handlers share the form-level digit x and the temp flag through Number. The database code reuses
' the shared con, sql, cmd and adp members, and each block closes con when it is done.
Imports System.Data.SqlClient
Imports System.Drawing.Printing

Partial Public Class Frm_Operations_Polish_New
    Inherits System.Windows.Forms.Form

    Public Sub Print_Invoice_Receipt()
        'INVOICE PRINT
        Dim adp1 As New SqlDataAdapter()
        adp1.SelectCommand = New SqlCommand()
        ' Fill opens the shared connection itself when it is closed and leaves it closed
        ' afterwards.
        adp1.SelectCommand.Connection = con  ' This relates to the connection string
        ' Query database
        adp1.SelectCommand.CommandText = "select * from Z_Polish,Display "
        'Create a new DataSet to hold the records extracted from the DB
        Dim ds As New DataSet3
        ' Fill the set from the adapter - notice adapter has a select command inside
        adp1.Fill(ds, "Polish")


        Using rpt As New CrystalDecisions.CrystalReports.Engine.ReportDocument

            ' Provide complete path of the rpt file
            If CDbl(T_Discount.Text) > 0 Then
                ' A discount above zero selects the discount layout, so "5" gives the discount
                ' layout and "0" gives the plain one; CDbl throws when T_Discount holds empty or
                ' non-numeric text.
                rpt.Load(Frm_Main.Crystal_Report & "CR_Polish_Invoice_Discount.rpt")
            Else
                rpt.Load(Frm_Main.Crystal_Report & "CR_Polish_Invoice.rpt")
            End If

            ' Set the source of report as the dataset that has retrieved records
            rpt.SetDataSource(ds)
            rpt.Refresh()

            '****************************
            Dim settings As PrinterSettings = New PrinterSettings()
            Dim ps As New PageSettings
            settings.PrinterName = Frm_Main.Printer_Cashier
            ' The report goes to the printer named in Frm_Main.Printer_Cashier with default page
            ' settings and collation off.
            rpt.PrintToPrinter(settings, ps, False)
            If rpt IsNot Nothing Then
                rpt.Dispose()
                rpt.Close()
            End If
        End Using

    End Sub

    Public Sub Print_Label()
        'Clear Z_Barcodes
        Try

            ' Emptying Z_Barcode first leaves only the single row inserted below; a failed delete
            ' is swallowed, so the insert still runs.
            sql = " delete Z_Barcode"
            cmd = New SqlCommand(sql, con)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
        Catch

        Finally
            con.Close()
        End Try
        'INSERT DATA INTO Z_Barcode Line1=Client_Name,Line2=Order ID,Line3=Total,Line4=Balance,Line5=Entry Date
        sql = "insert into Z_Barcode ( Line1,Line2,Line3,Line4,Line5) values (@Line1,@Line2,@Line3,@Line4,@Line5)"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Line1", T_Client.Text)
        ' A Nothing order ID is stored as an empty string.
        cmd.Parameters.AddWithValue("@Line2", If(O_ID, ""))
        cmd.Parameters.AddWithValue("@Line3", T_Total.Text)
        cmd.Parameters.AddWithValue("@Line4", T_Balance.Text)
        cmd.Parameters.AddWithValue("@Line5", T_Entry_Date_Time.Text)
        ' The connection opens outside the Try, so the Finally closes it even when the insert
        ' throws.
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        ' Receiver is assigned before Show is called, and the monitor form is hidden again
        ' straight after it is shown.
        PrintJobStatusMonitor.Receiver = "Polish"
        PrintJobStatusMonitor.Show()
        PrintJobStatusMonitor.Hide()
    End Sub
    ''' <summary>
    ''' While temp is 0 the digit replaces the quantity text, and after that digits are appended.
    ''' With temp at 0, pressing 3 and then 5 gives "3" and then "35".
    ''' </summary>
    Public Sub Number()

        If temp = 0 Then

            T_Item_Qty.Text = x
        Else
            T_Item_Qty.Text = T_Item_Qty.Text & x
        End If
        temp = 1


    End Sub

    ''' <summary>
    ''' Each digit button stores its value in the shared x and then calls Number.
    ''' </summary>
    Private Sub B_1_Click(sender As Object, e As EventArgs) Handles B_1.Click
        x = 1
        Number()
    End Sub

    Private Sub B_2_Click(sender As Object, e As EventArgs) Handles B_2.Click
        x = 2
        Number()
    End Sub

    Private Sub B_3_Click(sender As Object, e As EventArgs) Handles B_3.Click
        x = 3
        Number()
    End Sub

    Private Sub B_4_Click(sender As Object, e As EventArgs) Handles B_4.Click
        x = 4
        Number()
    End Sub

    Private Sub B_5_Click(sender As Object, e As EventArgs) Handles B_5.Click
        x = 5
        Number()
    End Sub

    Private Sub B_6_Click(sender As Object, e As EventArgs) Handles B_6.Click
        x = 6
        Number()
    End Sub

    Private Sub B_7_Click(sender As Object, e As EventArgs) Handles B_7.Click
        x = 7
        Number()
    End Sub

    Private Sub B_8_Click(sender As Object, e As EventArgs) Handles B_8.Click
        x = 8
        Number()
    End Sub

    Private Sub B_9_Click(sender As Object, e As EventArgs) Handles B_9.Click
        x = 9
        Number()
    End Sub

    Private Sub B_0_Click(sender As Object, e As EventArgs) Handles B_0.Click
        x = 0
        Number()
    End Sub

    Private Sub B_CLR_Click(sender As Object, e As EventArgs) Handles B_CLR.Click
        ' temp stays at 1, so the next digit is appended to the now-empty text, which gives the
        ' same result as replacing it.
        T_Item_Qty.Clear()

    End Sub

    Private Sub CB_Remark_CheckedChanged(sender As Object, e As EventArgs) Handles CB_Remark.CheckedChanged
        If CB_Remark.Checked = True Then
            T_Remarks.Visible = True
            T_Remarks.Focus()
        Else
            T_Remarks.Visible = False
            T_Remarks.Clear()
        End If
    End Sub

    Private Sub DG_FAST_HEADER_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG_FAST_HEADER.CellClick
        ' The column and row are shown 1-based. The chosen column's cell in row 0 is then
        ' highlighted and the main grid is reloaded.
        T_Header.Text = DG_FAST_HEADER.CurrentCell.ColumnIndex + 1
        T_Header_Row.Text = DG_FAST_HEADER.CurrentCell.RowIndex + 1

        '*******************************
        DG_FAST_HEADER.Item(DG_FAST_HEADER.CurrentCell.ColumnIndex, 0).Style.SelectionBackColor = System.Drawing.Color.Gold
        DG_FAST_HEADER.Item(DG_FAST_HEADER.CurrentCell.ColumnIndex, 0).Style.SelectionForeColor = System.Drawing.Color.Black

        '***************************
        Call Load_Grid_Main()
    End Sub

    Private Sub T_Total_KeyPress1(sender As Object, e As KeyPressEventArgs) Handles T_Total.KeyPress

        ' Only digits and backspace (code 8) are accepted. A decimal point or minus sign is
        ' rejected, and pasted text does not pass through this filter.
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = 8 Then
            e.Handled = False
        Else
            e.Handled = True
        End If
    End Sub


    Private Sub T_Total_TextChanged(sender As Object, e As EventArgs) Handles T_Total.TextChanged
        If T_Total.Text <> "" And VAT_Percentage <> "" Then
            ' For a total of 100 and VAT_Percentage "11", the VAT is 11 and the TTC total is 111,
            ' both rounded to two places.
            T_Total_VAT.Text = Math.Round(CDbl(T_Total.Text) * VAT_Percentage * 0.01, 2)
            T_Total_TTC.Text = Math.Round((CDbl(T_Total.Text) + CDbl(T_Total.Text) * VAT_Percentage * 0.01), 2)
        End If

    End Sub

    Private Sub CB_D_Employee_TextChanged(sender As Object, e As EventArgs) Handles CB_D_Employee.TextChanged
        Try
            'Assign employee ID
            sql = "Select ID from Setup_Employee where Employee =@Employee and Delete_Flag='0'"

            ' Define it:
            cmd = New SqlCommand(sql, con) ' Set Command
            ' Only employees whose Delete_Flag is '0' can match.
            cmd.Parameters.AddWithValue("@Employee", CB_D_Employee.Text)
            adp = New SqlDataAdapter(cmd) ' Add it to the data adapter
            ' This local temp hides the form-level temp flag used by Number, but only inside this
            ' method.
            Dim temp As New DataTable 'Create new datatable
            con.Open() ' open connection
            adp.SelectCommand.ExecuteNonQuery() 'execute
            adp.Fill(temp) ' Fill the datatable with the result
            con.Close() 'Close Connection
            ' The first matching row's ID is used; no match or any exception sets E_ID to an empty
            ' string.
            If temp.Rows.Count > 0 Then E_ID = temp.Rows(0)("ID") Else E_ID = ""
        Catch
            E_ID = ""
        Finally
            con.Close()
        End Try

    End Sub

    Private Sub PB_Image_DoubleClick(sender As Object, e As EventArgs) Handles PB_Image.DoubleClick
        Try
            ' The shell opens Directory, and any failure is ignored.
            System.Diagnostics.Process.Start(Directory)
        Catch

        End Try
    End Sub

End Class
