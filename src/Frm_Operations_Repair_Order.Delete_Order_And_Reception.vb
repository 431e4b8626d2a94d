' Soft-deletes a repair-order product and reverses what its detail rows had charged to suppliers,
' then handles reception scanning, input filtering, lookups and a gallery image. The delete runs
' one SqlTransaction over the shared connection: the product is flagged, and each detail row read
' from DG_Product_Details adds a debit line to Supplier_Statement and rewrites that supplier's
' balances, with any failure rolling everything back. The three Receive_Item_By_* routines set
' Reception_Flag by product ID, reference number or serial number, report the affected row count
' and refresh the list. All handlers share the form-level con, sql, cmd and adp fields (the same
' fields whatever their case), so each one closes or reopens the connection before it uses it.
Imports System.Data.SqlClient
Partial Public Class Frm_Operations_Repair_Order
    Inherits System.Windows.Forms.Form

    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles B_Delete_Product.Click
        Dim DL As Object
        ' 276 is the style value passed to LocalizedMsgBox; the delete only proceeds when the
        ' answer equals vbYes.
        DL = LocalizedMsgBox("Are you sure you want to Delete the Product along with its details ?", 276, "Confirm Delete !")
        If DL = vbYes Then
            Try


                ' Closing first means Open cannot fail on a connection another handler left open.
                If (con.State = ConnectionState.Open) Then
                    con.Close()
                End If
                con.Open()
                transaction = con.BeginTransaction
                ' Stays "0" only if the commit is reached; the Catch sets it to "1", which stops
                ' the navigation at the end.
                Transaction_Failed = "0"


                ' A soft delete that records the user and the time; the row itself stays in
                ' Product.
                sql = " update Product set delete_Flag='1',delete_user=@Delete_User,delete_date=@Delete_Date  where id= @ID"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Delete_User", Frm_Login.T_USER.Text.ToUpper)
                cmd.Parameters.AddWithValue("@Delete_Date", CStr(Now))
                ' If P_ID is Nothing, an empty string is sent, and the update matches no row
                ' rather than failing.
                cmd.Parameters.AddWithValue("@ID", If(P_ID, ""))
                cmd.Transaction = transaction
                cmd.ExecuteNonQuery()

                ' Here we search if the item is partial to delete the payment of supplier and change its balance
                Dim i As Integer = 0
                Try 'try if item is partial
                    ' The loop stops before index RowCount - 1, so the last grid row is never
                    ' processed. With a RowCount of 1 or 0 the body still runs once for row 0; the
                    ' exception it raises is swallowed by the inner Catch because i is not below
                    ' RowCount - 1.
                    Do

                        ' The grid values are copied into form controls and fields, which the
                        ' later statements read back.
                        PD_ID = DG_Product_Details.Item("ID", i).Value.ToString
                        CB_Status.Text = DG_Product_Details.Item("Status", i).Value.ToString
                        T_Weight_After.Text = DG_Product_Details.Item("Weight_After", i).Value.ToString
                        T_Supplier_USD.Text = DG_Product_Details.Item("Supplier_USD", i).Value.ToString
                        T_Supplier_Gold_24.Text = DG_Product_Details.Item("Supplier_Gold", i).Value.ToString
                        T_Item_Cost_Price.Text = DG_Product_Details.Item("Item_Cost_Price", i).Value.ToString
                        S_ID = DG_Product_Details.Item("S_ID", i).Value.ToString
                        sql = " select account_balance,Account_Balance_Gold from Suppliers where ID=@S_ID"
                        cmd = New SqlCommand(sql, con)
                        cmd.Parameters.AddWithValue("@S_ID", If(S_ID, ""))
                        adp = New SqlDataAdapter(cmd)
                        Dim dt22 As New DataTable
                        cmd.Transaction = transaction
                        adp.SelectCommand.ExecuteNonQuery()
                        adp.Fill(dt22)

                        DG_Temp.DataSource = dt22

                        ' The balances come through DG_Temp cells (column 0 is USD, column 1 is
                        ' gold). An unknown S_ID leaves the table empty, so this throws and the
                        ' delete rolls back.
                        Supplier_Balance_USD_Before = DG_Temp.Item(0, 0).Value.ToString
                        Supplier_Balance_Gold_Before = DG_Temp.Item(1, 0).Value.ToString

                        ' The string fields are converted to numbers implicitly. For example, a
                        ' balance of 500 minus a supplier USD of 120 leaves 380. A blank or
                        ' non-numeric field throws, and the whole delete is rolled back.
                        Supplier_Balance_USD_After = Supplier_Balance_USD_Before - T_Supplier_USD.Text

                        ' Worked the same way for gold: 30 grams before minus 5 grams supplied
                        ' leaves 25.
                        Supplier_Balance_Gold_After = Supplier_Balance_Gold_Before - T_Supplier_Gold_24.Text

                        Try
                            ' A missing Product or Description column only blanks the remark; it
                            ' does not abort the delete.
                            Remark = DG_Product_Details.Item("Product", i).Value.ToString & " - " & DG_Product_Details.Item("Description", i).Value.ToString
                        Catch ex As Exception
                            Remark = ""
                        End Try


                        ' Each detail row adds one debit line with zero credit in both dollars and
                        ' grams. The line keeps the before and after balances, the 'RO DELETE'
                        ' reference and the order's reference number as R_ID.
                        sql = " Insert Into Supplier_Statement (Remarks, Entry_date,Debit_Dollar,Credit_Dollar,balance_before_Dollar,Balance_After_Dollar,Debit_Grams,Credit_Grams,balance_before_Grams,balance_after_Grams,Reference,S_ID,R_ID,Priority) values (@Remarks,@Entry_Date,@Debit_Dollar,'0',@Balance_Before_Dollar,@Balance_After_Dollar,@Debit_Grams,'0',@Balance_Before_Grams,@Balance_After_Grams,'RO DELETE',@S_ID,@R_ID,'2')"
                        cmd = New SqlCommand(sql, con)
                        cmd.Parameters.AddWithValue("@Remarks", If(Remark, ""))
                        cmd.Parameters.AddWithValue("@Entry_Date", CStr(Now))
                        cmd.Parameters.AddWithValue("@Debit_Dollar", T_Supplier_USD.Text)
                        cmd.Parameters.AddWithValue("@Balance_Before_Dollar", If(Supplier_Balance_USD_Before, ""))
                        cmd.Parameters.AddWithValue("@Balance_After_Dollar", If(Supplier_Balance_USD_After, ""))
                        cmd.Parameters.AddWithValue("@Debit_Grams", T_Supplier_Gold_24.Text)
                        cmd.Parameters.AddWithValue("@Balance_Before_Grams", If(Supplier_Balance_Gold_Before, ""))
                        cmd.Parameters.AddWithValue("@Balance_After_Grams", If(Supplier_Balance_Gold_After, ""))
                        cmd.Parameters.AddWithValue("@S_ID", If(S_ID, ""))
                        cmd.Parameters.AddWithValue("@R_ID", T_Ref_Number.Text)
                        cmd.Transaction = transaction
                        cmd.ExecuteNonQuery()

                        ' Writes the same after values that were just recorded in the statement,
                        ' so the statement line and the supplier row stay consistent.
                        sql = " Update Suppliers set Account_Balance = @Account_Balance, Account_Balance_Gold = @Account_Balance_Gold where ID=@S_ID"
                        cmd = New SqlCommand(sql, con)
                        cmd.Parameters.AddWithValue("@Account_Balance", If(Supplier_Balance_USD_After, ""))
                        cmd.Parameters.AddWithValue("@Account_Balance_Gold", If(Supplier_Balance_Gold_After, ""))
                        cmd.Parameters.AddWithValue("@S_ID", If(S_ID, ""))
                        cmd.Transaction = transaction
                        cmd.ExecuteNonQuery()

                        i = i + 1
                    Loop Until (i = DG_Product_Details.RowCount - 1)

                Catch ex As Exception
                    ' A failure on a real detail row must reach the outer Catch so the
                    ' transaction is rolled back.
                    If i < DG_Product_Details.RowCount - 1 Then
                        Throw
                    End If
                End Try


                ' Reached only when the loop finishes, or when the exception it swallowed came
                ' from a row at or beyond RowCount - 1.
                transaction.Commit()

            Catch ex As Exception

                ' A SqlTransaction's Connection becomes Nothing once it has been committed or
                ' rolled back, so this check avoids a second rollback.
                If transaction IsNot Nothing AndAlso transaction.Connection IsNot Nothing Then
                    transaction.Rollback()
                End If

                If (con.State = ConnectionState.Open) Then
                    con.Close()
                End If

                Transaction_Failed = "1"
                LocalizedMsgBox("Operation Failed.")


            Finally
                If (con.State = ConnectionState.Open) Then
                    con.Close()
                End If
            End Try

            ' The form navigates back only after a successful commit; on failure the user stays on
            ' the order.
            If Transaction_Failed = "0" Then
                B_Back_Click(Nothing, Nothing)
            End If
        End If
    End Sub

    Private Sub B_Load_Client_Click(sender As Object, e As EventArgs) Handles BP_Load_Client.Click
        ' The lookup form is given its receiver tag before it opens; "Client Repair" and "Supplier
        ' Repair" are the two tags used here.
        Frm_LookUp.Receiver = "Client Repair"
        Frm_LookUp.Show()
    End Sub

    Private Sub Button1_Click_2(sender As Object, e As EventArgs) Handles BP_Select.Click
        Frm_LookUp.Receiver = "Supplier Repair"
        Frm_LookUp.Show()
    End Sub

    Private Sub T_Weight_Before2_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Weight_Before2.KeyPress
        ' Allows digits, backspace (8) and the decimal point (46). A second "." is rejected, so
        ' "12.5" followed by "." stays "12.5".
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 46 Then
            If e.KeyChar = "." Then
                If T_Weight_Before2.Text.IndexOf(".") > -1 Then
                    e.Handled = True
                End If
            End If
        Else
            e.Handled = True
        End If
    End Sub

    Private Sub T_Estimated_Selling_Price_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Estimated_Selling_Price.KeyPress
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 46 Then
            If e.KeyChar = "." Then
                If T_Estimated_Selling_Price.Text.IndexOf(".") > -1 Then
                    e.Handled = True
                End If
            End If
        Else
            e.Handled = True
        End If
    End Sub

    Private Sub T_Cash_Deposit_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Deposit.KeyPress
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 46 Then
            If e.KeyChar = "." Then
                If T_Deposit.Text.IndexOf(".") > -1 Then
                    e.Handled = True
                End If
            End If
        Else
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Runs on every text change. Any failure, including a name with no non-deleted supplier
    ''' (Rows(0) throws) or an error opening the connection, clears both the box and Sup_ID.
    ''' </summary>
    Private Sub CB_Supplier_TextChanged(sender As Object, e As EventArgs) Handles CB_Supplier.TextChanged

        Try
            Sql = " Select ID FROM Suppliers where Name =@Name and delete_flag ='0'  "
            Cmd = New SqlCommand(Sql, Con)
            Cmd.Parameters.AddWithValue("@Name", CB_Supplier.Text)
            Adp = New SqlDataAdapter(Cmd)
            Dim dt22 As New DataTable
            Con.Open()
            Adp.SelectCommand.ExecuteNonQuery()
            Adp.Fill(dt22)
            Con.Close()

            Sup_ID = dt22.Rows(0).ItemArray(0).ToString

        Catch ex As Exception
            CB_Supplier.Text = ""
            Sup_ID = ""
        End Try

    End Sub

    Private Sub T_Serial_Number_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Serial_Number.KeyPress
        ' Apostrophe (39) is blocked in scan and search boxes; every other key passes.
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If
    End Sub

    ''' <summary>
    ''' Looks up the default price of the chosen service type. Errors in the query are ignored, so
    ''' the table stays empty and the price falls back to "0".
    ''' </summary>
    Private Sub CB_Type_Of_Service_TextChanged(sender As Object, e As EventArgs) Handles CB_Type_Of_Service.TextChanged

        Sql = " Select Price FROM Setup_Type_Service where
        Type_Service =@Type_Service "
        Cmd = New SqlCommand(Sql, Con)
        Cmd.Parameters.AddWithValue("@Type_Service", CB_Type_Of_Service.Text)
        Adp = New SqlDataAdapter(Cmd)
        Dim dt22 As New DataTable
        Try
            If Con.State = ConnectionState.Open Then
                Con.Close()
            End If
            Con.Open()
            Adp.SelectCommand.ExecuteNonQuery()
            Adp.Fill(dt22)
        Catch ex As Exception
        Finally
            Con.Close()
        End Try

        DG_Temp.DataSource = dt22
        Try
            T_Item_Selling_Price_USD.Text = DG_Temp.Item(0, 0).Value.ToString
        Catch ex As Exception
            T_Item_Selling_Price_USD.Text = "0"
        End Try


        ' The service-to-supplier check is skipped only when Override_Supplier_Mapping is "1".
        If Override_Supplier_Mapping <> "1" Then
            Check_Service_Supplier_Mapping()
        End If


    End Sub

    Private Sub T_Weight_Before_DoubleClick(sender As Object, e As EventArgs) Handles T_Weight_Before.DoubleClick
        ' A double-click copies the current Scale_Weight reading into the box.
        T_Weight_Before.Text = Scale_Weight
    End Sub

    Private Sub T_Weight_After_DoubleClick(sender As Object, e As EventArgs) Handles T_Weight_After.DoubleClick
        T_Weight_After.Text = Scale_Weight
    End Sub

    Private Sub T_MO_Serial_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_MO_Serial.KeyPress
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If
        ' Enter (character 13) runs the same search as the search button.
        If Asc(e.KeyChar) = Keys.Enter Then
            B_Search_Click(Nothing, Nothing)
        End If
    End Sub

    Private Sub T_Scan_Order_Number_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Scan_Order_Number.KeyPress
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If
        If Asc(e.KeyChar) = Keys.Enter Then
            Receive_Item_By_Reference_Number()
        End If
    End Sub

    ''' <summary>
    ''' Marks one product as received by its ID. The flag is set even if it is already "1"; a count
    ''' of 0 means nothing matched the scan.
    ''' </summary>
    Sub Receive_Item_By_Barcode()


        Try
            ' Closing first, with errors ignored, means the Open below cannot fail on an already
            ' open connection.
            Con.Close()
        Catch ex As Exception

        End Try

        Try
            Sql = " update Product set Reception_Flag ='1' 
            where ID=@ID "
            Cmd = New SqlCommand(Sql, Con)
            Cmd.Parameters.AddWithValue("@ID", T_SCAN_BARCODE.Text)
            Con.Open()
            Dim count As Integer
            count = Cmd.ExecuteNonQuery()
            Con.Close()
            LocalizedMsgBox("Orders Updated are " & count)
        Catch ex As Exception
            LocalizedMsgBox("Invalid Scan")

            Try
                Con.Close()
            Catch
            End Try

        End Try

        ' Refreshes the list, then clears and refocuses the box so the next scan can follow at
        ' once.
        B_Refresh_Click(Nothing, Nothing)
        T_SCAN_BARCODE.Clear()
        T_SCAN_BARCODE.Focus()

    End Sub
    ''' <summary>
    ''' Every product that shares the scanned reference number is flagged, so one scan can update
    ''' several rows.
    ''' </summary>
    Sub Receive_Item_By_Reference_Number()


        Try
            con.Close()
        Catch ex As Exception

        End Try

        Try
            sql = " update Product set Reception_Flag ='1' 
            where Ref_Number=@Ref_Number "
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Ref_Number", T_Scan_Order_Number.Text)
            con.Open()
            Dim count As Integer
            count = cmd.ExecuteNonQuery()
            con.Close()
            LocalizedMsgBox("Orders Updated are " & count)
        Catch ex As Exception
            LocalizedMsgBox("Invalid Scan")

            Try
                con.Close()
            Catch
            End Try

        End Try

        B_Refresh_Click(Nothing, Nothing)
        T_Scan_Order_Number.Clear()
        T_Scan_Order_Number.Focus()

    End Sub
    Sub Receive_Item_By_Serial_Number()


        Try
            Con.Close()
        Catch ex As Exception

        End Try

        Try
            ' Flags every product that has a detail row carrying the scanned serial number.
            Sql = " update Product set Reception_Flag ='1' where id in (select P_ID from Product_Details
             where  Serial_Number=@Serial_Number )
"
            Cmd = New SqlCommand(Sql, Con)
            Cmd.Parameters.AddWithValue("@Serial_Number", T_Scan_Serial_Number.Text)
            Con.Open()
            Dim count As Integer
            count = Cmd.ExecuteNonQuery()
            Con.Close()
            LocalizedMsgBox("Order Updated are " & count)
        Catch ex As Exception
            LocalizedMsgBox("Invalid Scan")

            Try
                Con.Close()
            Catch
            End Try

        End Try

        B_Refresh_Click(Nothing, Nothing)
        T_Scan_Serial_Number.Clear()
        T_Scan_Serial_Number.Focus()

    End Sub
    Private Sub T_Scan_Serial_Number_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Scan_Serial_Number.KeyPress


        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False

        End If
        If Asc(e.KeyChar) = Keys.Enter Then
            Receive_Item_By_Serial_Number()
        End If

    End Sub

    ''' <summary>
    ''' Entering the reception tab reloads its list.
    ''' </summary>
    Private Sub TP_Reception_TabIndexChanged(sender As Object, e As EventArgs) Handles TP_Reception.Enter
        B_Refresh_Click(Nothing, Nothing)
    End Sub

    Private Sub T_SCAN_BARCODE_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_SCAN_BARCODE.KeyPress
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If
        If Asc(e.KeyChar) = Keys.Enter Then
            Receive_Item_By_Barcode()
        End If
    End Sub

    Private Sub T_MO_REF_NUMBER_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_MO_REF_NUMBER.KeyPress

        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If
        If Asc(e.KeyChar) = Keys.Enter Then
            B_Search_Click(Nothing, Nothing)
        End If
    End Sub

    Private Sub Label17_DoubleClick(sender As Object, e As EventArgs) Handles Label17.DoubleClick
        Frm_Repairs_Services.Show()
    End Sub


    Private Sub PB_Gallery1_DoubleClick(sender As Object, e As EventArgs) Handles PB_Gallery1.DoubleClick

        ' Unless images are kept in the database, the path held in Directory is opened through the
        ' shell, and errors are ignored. Otherwise the enlarge popup is shown with the "Repairs"
        ' receiver.
        If Frm_Main.Images_Location <> "DB" Then
            Try
                System.Diagnostics.Process.Start(Directory)
            Catch
            End Try
        Else
            Frm_Popup_Enlarge_Image.receiver = "Repairs"
            Frm_Popup_Enlarge_Image.Show()
        End If

    End Sub

End Class
