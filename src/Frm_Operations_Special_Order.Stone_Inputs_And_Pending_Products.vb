' Collects and checks the special-order form's numeric inputs, works out the CS and BD setting
' costs and the BD price, and loads pending special orders with their pictures into DG_Products.
' Each numeric box's KeyPress filter lets through only digits, backspace and one dot. Its
' TextChanged handler then calls Cal_CS_Setting, Cal_BD_Setting or the BD price handler, and the
' BD path ends in Cal_BD_Total. The arithmetic multiplies box text directly and relies on Visual
' Basic's implicit string-to-number conversion, so bad text throws and is usually swallowed by an
' empty Catch. Loading shares the form-level sql, cmd, adp, con and Store_Directory with the rest
' of the class.
Imports System.Configuration
Imports System.Data.SqlClient
Partial Public Class Frm_Operations_Special_Order
    Inherits System.Windows.Forms.Form

    Private Sub T_CS_Price_Stone_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_CS_Price_Stone.KeyPress
        ' Keys.Delete is 46, the character code of '.', so this test is what lets a dot through.
        ' The inner check then rejects a second dot, and 8 keeps backspace working. Every other
        ' key, minus included, is swallowed.
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = Keys.Delete Or Asc(e.KeyChar) = 8 Then
            If e.KeyChar = "." Then
                If T_CS_Price_Stone.Text.IndexOf(".") > -1 Then e.Handled = True
            End If
        Else
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Multiplies price per stone by stone count and rounds up to a whole number: 2.5 and 3 give
    ''' 7.5, shown as 8. If the text will not convert, the empty Catch leaves T_CS_Setting as it
    ''' was.
    ''' </summary>
    Sub Cal_CS_Setting()
        Try
            ' An empty box counts as 0 here, and its text is left as the user typed it.
            Dim Price_Stone As String = T_CS_Price_Stone.Text
            Dim Stones As String = T_CS_Stones.Text
            If Price_Stone = "" Then Price_Stone = "0"
            If Stones = "" Then Stones = "0"
            ' The product is written once unrounded and then overwritten with its ceiling.
            T_CS_Setting.Text = Price_Stone * Stones
            T_CS_Setting.Text = Math.Ceiling(CDbl(T_CS_Setting.Text))
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Both inputs call the same recalculation, so editing either one refreshes T_CS_Setting.
    ''' </summary>
    Private Sub T_CS_Stones_TextChanged(sender As Object, e As EventArgs) Handles T_CS_Stones.TextChanged
        Call Cal_CS_Setting()
    End Sub

    Private Sub T_CS_Price_Stone_TextChanged(sender As Object, e As EventArgs) Handles T_CS_Price_Stone.TextChanged
        Call Cal_CS_Setting()
    End Sub

    Private Sub B_Capture_Image_Click(sender As Object, e As EventArgs) Handles BP_Capture_Image.Click
        ' Receiver is set on the default form instance before Show, so the value is already in
        ' place when the capture form opens.
        Frm_Capture_Image.Receiver = "Special Order"
        Frm_Capture_Image.Show()
    End Sub

    Private Sub T_Name_Mobile_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Name_Mobile.KeyPress
        ' Code 39 is the apostrophe, and it is swallowed so it never reaches the search text.
        ' Enter then runs B_Search_Click directly, with no sender or arguments.
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If
        If Asc(e.KeyChar) = Keys.Enter Then
            Call B_Search_Click(Nothing, Nothing)
        End If
    End Sub
    Sub Load_Pending_Products()
        ' Selects pending, not-deleted rows of type Special Order, joined to their client's name,
        ' lowest ID first.
        sql = "Select p.ID, Ref_Number,CC.Name,Product,Description,Qty,Estimated_Weight,Estimated_Selling_Price,DownPayment,Entry_Date,Image from Special_Order P,Clients CC where CC.id = P.Client_ID  and status='Pending' and p.Delete_Flag='0' and p.type='Special Order' order by P.ID Asc"

        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim tbl As New DataTable()

        Try
            ' The connection is opened explicitly, so Fill leaves it open and the Finally closes
            ' it even when the query fails. A query exception leaves the sub before the grid is
            ' touched.
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(tbl)
        Finally
            con.Close()
        End Try
        DG_Products.DataSource = tbl
        Try

            ' The directory text is joined straight onto file names, so the setting must end with
            ' a path separator.
            Store_Directory = ConfigurationManager.AppSettings.Get("Special_Order_Directory")


            Dim i As Integer = 0
            ' Do...Loop Until runs the body before testing, so an empty grid throws at once. Any
            ' missing or unreadable file is reported and that row is left without a picture; any
            ' other failure ends the loop at that row.
            Do
                Try
                ' Column 12 holds the image file name. Empty.bmp is read from the directory root,
                ' and any other file from a subfolder named by column 2's value. The picture goes
                ' into image column 1.
                If DG_Products.Item(12, i).Value.ToString = "Empty.bmp" Then

                    DG_Products.Rows(i).Cells(1).Value = Cls_Other_Functions.Load_Image_Copy(Store_Directory & "Empty.bmp")

                Else

                    DG_Products.Rows(i).Cells(1).Value = Cls_Other_Functions.Load_Image_Copy(Store_Directory & DG_Products.Item(2, i).Value.ToString & "\" & DG_Products.Item(12, i).Value.ToString)

                End If
                Catch ex As Exception When TypeOf ex Is IO.IOException OrElse TypeOf ex Is OutOfMemoryException OrElse TypeOf ex Is UnauthorizedAccessException
                    MessageBox.Show(ex.Message)
                End Try
                DG_Products.Rows(i).Height = 90
                ' With three rows the loop fills rows 0 and 1 and stops at i = 2, so the last row
                ' gets no picture. With one row, i never equals 0, and the next pass fails on a
                ' missing row, which ends the loop through the outer Catch.
                i = i + 1
            Loop Until i = DG_Products.Rows.Count - 1
        Catch

        End Try


        ' This runs outside any Try, so column 1 must be a DataGridViewImageColumn or the cast
        ' throws to the caller. The widths are applied whether or not the pictures loaded.
        CType(DG_Products.Columns(1), DataGridViewImageColumn).ImageLayout = DataGridViewImageCellLayout.Stretch
        DG_Products.Columns(0).Width = 120
        DG_Products.Columns(4).Width = 200
        DG_Products.Columns(5).Width = 120
        DG_Products.Columns(6).Width = 200
    End Sub

    Private Sub T_BD_Ct_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_BD_Ct.KeyPress
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = Keys.Delete Or Asc(e.KeyChar) = 8 Then
            If e.KeyChar = "." Then
                If T_BD_Ct.Text.IndexOf(".") > -1 Then e.Handled = True
            End If
        Else
            e.Handled = True
        End If

    End Sub

    ''' <summary>
    ''' A change to T_BD_Ct reprices only when T_BD_Price_CT already has text, and it does so by
    ''' calling that box's handler directly.
    ''' </summary>
    Private Sub T_BD_Ct_TextChanged(sender As Object, e As EventArgs) Handles T_BD_Ct.TextChanged
        Try
            If T_BD_Price_CT.Text <> "" Then Call T_BD_Price_CT_TextChanged(Nothing, Nothing)
        Catch
        End Try
    End Sub

    Private Sub T_BD_Price_CT_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_BD_Price_CT.KeyPress
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = Keys.Delete Or Asc(e.KeyChar) = 8 Then
            If e.KeyChar = "." Then
                If T_BD_Price_CT.Text.IndexOf(".") > -1 Then e.Handled = True
            End If
        Else
            e.Handled = True
        End If

    End Sub
    Private Sub T_BD_Price_CT_TextChanged(sender As Object, e As EventArgs) Handles T_BD_Price_CT.TextChanged
        Try
            ' Price is T_BD_Price_CT times T_BD_Ct, rounded to three decimals: 0.12345 and 2 give
            ' 0.2469, shown as 0.247. Cal_BD_Total runs only when this succeeds. An empty or
            ' unconvertible box throws, and the price is set to 0 instead.
            T_BD_Price.Text = T_BD_Price_CT.Text * T_BD_Ct.Text
            T_BD_Price.Text = Math.Round(CDbl(T_BD_Price.Text), 3)
            Call Cal_BD_Total()
        Catch
            T_BD_Price.Text = "0"
        End Try
    End Sub

    Private Sub T_D_Price_TextChanged(sender As Object, e As EventArgs) Handles T_D_Price.TextChanged
    End Sub

    Private Sub T_BD_Price_Stone_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_BD_Price_Stone.KeyPress
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = Keys.Delete Or Asc(e.KeyChar) = 8 Then
            If e.KeyChar = "." Then
                If T_BD_Price_Stone.Text.IndexOf(".") > -1 Then e.Handled = True
            End If
        Else
            e.Handled = True
        End If

    End Sub
    Private Sub T_BD_Price_Stone_TextChanged(sender As Object, e As EventArgs) Handles T_BD_Price_Stone.TextChanged
        Call Cal_BD_Setting()
    End Sub

    Private Sub T_BD_Stones_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_BD_Stones.KeyPress
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = Keys.Delete Or Asc(e.KeyChar) = 8 Then
            If e.KeyChar = "." Then
                If T_BD_Stones.Text.IndexOf(".") > -1 Then e.Handled = True
            End If
        Else
            e.Handled = True
        End If

    End Sub
    Private Sub T_BD_Stones_TextChanged(sender As Object, e As EventArgs) Handles T_BD_Stones.TextChanged
        Call Cal_BD_Setting()
    End Sub

    ''' <summary>
    ''' Does the same calculation as Cal_CS_Setting on the BD boxes. Because T_BD_Setting has a
    ''' TextChanged handler, each run calls Cal_BD_Total twice, once with the raw product and once
    ''' with its ceiling.
    ''' </summary>
    Sub Cal_BD_Setting()
        Try
            Dim Price_Stone As String = T_BD_Price_Stone.Text
            Dim Stones As String = T_BD_Stones.Text
            If Price_Stone = "" Then Price_Stone = "0"
            If Stones = "" Then Stones = "0"
            T_BD_Setting.Text = Price_Stone * Stones
            T_BD_Setting.Text = Math.Ceiling(CDbl(T_BD_Setting.Text))
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' T_BD_Setting can also be typed into directly, and its change handler recomputes the total
    ''' either way.
    ''' </summary>
    Private Sub T_BD_Setting_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_BD_Setting.KeyPress
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = Keys.Delete Or Asc(e.KeyChar) = 8 Then
            If e.KeyChar = "." Then
                If T_BD_Setting.Text.IndexOf(".") > -1 Then e.Handled = True
            End If
        Else
            e.Handled = True
        End If

    End Sub
    Private Sub T_BD_Setting_TextChanged(sender As Object, e As EventArgs) Handles T_BD_Setting.TextChanged
        Call Cal_BD_Total()
    End Sub

    ''' <summary>
    ''' Supplier amounts get the same digit-and-one-dot filter, but their TextChanged handlers are
    ''' empty, so they feed no calculation here.
    ''' </summary>
    Private Sub T_D_Supplier_USD_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_D_Supplier_USD.KeyPress
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = Keys.Delete Or Asc(e.KeyChar) = 8 Then
            If e.KeyChar = "." Then
                If T_D_Supplier_USD.Text.IndexOf(".") > -1 Then e.Handled = True
            End If
        Else
            e.Handled = True
        End If

    End Sub

    Private Sub T_D_Supplier_Gold_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_D_Supplier_Gold.KeyPress
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = Keys.Delete Or Asc(e.KeyChar) = 8 Then
            If e.KeyChar = "." Then
                If T_D_Supplier_Gold.Text.IndexOf(".") > -1 Then e.Handled = True
            End If
        Else
            e.Handled = True
        End If

    End Sub

    Private Sub T_D_Supplier_USD_TextChanged(sender As Object, e As EventArgs) Handles T_D_Supplier_USD.TextChanged
    End Sub

    Private Sub T_D_Supplier_Gold_TextChanged(sender As Object, e As EventArgs) Handles T_D_Supplier_Gold.TextChanged
    End Sub

    Private Sub T_CS_Supplier_USD_TextChanged(sender As Object, e As EventArgs) Handles T_CS_Supplier_USD.TextChanged
    End Sub

    Private Sub T_BD_Supplier_USD_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_BD_Supplier_USD.KeyPress
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = Keys.Delete Or Asc(e.KeyChar) = 8 Then
            If e.KeyChar = "." Then
                If T_BD_Supplier_USD.Text.IndexOf(".") > -1 Then e.Handled = True
            End If
        Else
            e.Handled = True
        End If
    End Sub
    Private Sub T_BD_Supplier_USD_TextChanged(sender As Object, e As EventArgs) Handles T_BD_Supplier_USD.TextChanged
    End Sub


    Private Sub T_BD_Supplier_Gold_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_BD_Supplier_Gold.KeyPress
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = Keys.Delete Or Asc(e.KeyChar) = 8 Then
            If e.KeyChar = "." Then
                If T_BD_Supplier_Gold.Text.IndexOf(".") > -1 Then e.Handled = True
            End If
        Else
            e.Handled = True
        End If
    End Sub
    Private Sub T_BD_Supplier_Gold_TextChanged(sender As Object, e As EventArgs) Handles T_BD_Supplier_Gold.TextChanged
    End Sub
    Private Sub B_BD_Update_Click(sender As Object, e As EventArgs)
    End Sub

    Private Sub B_BD_Delete_Click(sender As Object, e As EventArgs)

    End Sub
End Class
