' Handles the order-line and closing actions of the quotation form. It deletes a line by flagging
' it, applies a typed discount or new price to a line after several limit checks, and on closing
' either saves or flags the quotation header. It also loads the header grid. All of these share
' the form-level connection, command and SQL fields, and each one opens and closes the connection
' around its own statements. Line edits finish by calling Load_Order_Items to refresh the grid.
Imports System.Data.SqlClient
Imports Newtonsoft.Json
Imports RestSharp
Imports System.IO.Ports


Partial Public Class Frm_Operations_Quotation_Order
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Marks the selected line as deleted by setting Delete_Flag, with the user and time, instead
    ''' of removing the row. The string flag Transaction_Failed then decides whether the form is
    ''' refreshed.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles B_Delete_Item.Click
        Dim result As Object = Cls_Other_Functions.LocalizedMsgBox("Are you sure you want to Delete the Selected Entry ?", MsgBoxStyle.YesNo + MsgBoxStyle.Critical + MsgBoxStyle.DefaultButton2, "Confirm Delete !")
        If (result = MsgBoxResult.Yes) Then
            Try
                ' The transaction is begun only when this call opens the connection, so the update
                ' and commit expect the connection to be closed on entry.
                If (con.State = ConnectionState.Closed) Then
                    con.Open()
                    transaction = con.BeginTransaction
                End If

                Transaction_Failed = "0"

                sql = " Update Quotation_Details set Delete_Flag='1',Delete_Date=@Delete_Date,Delete_User =@Delete_User,Modified_By=@Modified_By where ID= @ID"
                cmd = New SqlClient.SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Delete_Date", CStr(Now))
                cmd.Parameters.AddWithValue("@Delete_User", Frm_Login.T_USER.Text.ToUpper)
                cmd.Parameters.AddWithValue("@Modified_By", Frm_Login.T_USER.Text.ToUpper)
                ' The ID comes from the first selected grid row. If no row is selected,
                ' SelectedRows(0) throws inside the Try and the Catch reports the operation as
                ' failed.
                cmd.Parameters.AddWithValue("@ID", DG_Details("ID", DG_Details.SelectedRows(0).Index).Value.ToString)
                cmd.Transaction = transaction
                cmd.ExecuteNonQuery()
                transaction.Commit()

            Catch ex As Exception
                If Not transaction Is Nothing Then
                    transaction.Rollback()
                End If

                If (con.State = ConnectionState.Open) Then
                    con.Close()
                End If

                Transaction_Failed = "1"
                Cls_Other_Functions.LocalizedMsgBox("Operation Failed.")
            Finally
                If (con.State = ConnectionState.Open) Then
                    con.Close()
                End If
            End Try

            ' Only a successful delete reloads the items, clears the result grid and hides the
            ' split-discount panel. The discount panel below is hidden in either case.
            If (Transaction_Failed = "0") Then
                Call Load_Order_Items()
                Call Clear_Grid_Result()
                P_Split_Item_Discount.Visible = False

            End If
            P_Discount.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Runs the discount and price checks in a fixed order, and any one of them can leave the sub
    ''' before the database is touched. After the checks it computes VAT on the new price and
    ''' rewrites the selected line.
    ''' </summary>
    Private Sub B_Set_Discount_Click(sender As Object, e As EventArgs) Handles B_Set_Discount.Click
        'Check Popups if Enabled
        If (Frm_Main.Sales_Popups = 1) Then
            Dim result As Object = Cls_Other_Functions.LocalizedMsgBox("Are you sure you want to Update the Selected Entry ?", MsgBoxStyle.YesNo + MsgBoxStyle.Critical + MsgBoxStyle.DefaultButton2, "Confirm Update !")
            If (result = MsgBoxResult.No) Then
                Exit Sub
            End If
        End If

        ' An empty item default or client discount becomes "0". In the checks below, 0 means that
        ' limit is not applied.
        Default_Discount = DG_Details("Default_Discount", DG_Details.SelectedRows(0).Index).Value.ToString
        'Check the allowed discount
        If (Default_Discount = "") Then
            Default_Discount = "0"
        End If

        If (Client_Discount = "") Then
            Client_Discount = "0"
        End If
        'Exceed Discount Limit
        If (Frm_Main.Inventory_Discount_Type = "ALLOWED DISC" And Frm_Main.OP_Exceed_Allowed_Discount = "OFF" And Not Admin_Approval = "1") Then  ' اذا الصلام  ما اكبر من النسبة المعرفة فى الصنف ولا اكبر من نسبة العميل
            If (CDbl(T_Item_Discount.Text) > CDbl(Default_Discount) And (Not CDbl(Default_Discount) = "0")) Then
                If (CDbl(T_Item_Discount.Text) > CDbl(Client_Discount) Or CDbl(Client_Discount) = "0") Then
                    Cls_Other_Functions.LocalizedMsgBox("You have crossed the allowed discount %")
                    Exit Sub
                End If
            End If
            ' A nonzero client discount caps the entry on its own, whatever the item default is.
            If (CDbl(T_Item_Discount.Text) > CDbl(Client_Discount) And (Not CDbl(Client_Discount) = "0")) Then
                Cls_Other_Functions.LocalizedMsgBox("You have crossed the allowed discount %")
                Exit Sub
            End If
        End If

        'Check the allowed Amount 
        If (Inventory_Type = "Purchase Order" And (Not Frm_Main.Allowed_Flat_Discount_Sales_Order_Gold = 0) And Frm_Main.OP_Exceed_Allowed_Discount = "OFF" And (Admin_Approval <> "1")) Then
            ' The amount taken off is Total_Price minus the new price. For example, a total of
            ' 1000, a new price of 900 and an allowance of 50 gives 100 > 50, so the change is
            ' blocked.
            If (Total_Price - T_New_Price.Text > Frm_Main.Allowed_Flat_Discount_Sales_Order_Gold) Then ' اذا السلام  ما اكبر من الرقم المسموح بالخصم فقط لو النوع مشغول
                Cls_Other_Functions.LocalizedMsgBox("You Have crossed the allowed discount")
                Exit Sub
            End If
        End If

        ' Block Under Cost
        If (Frm_Main.Gen_Block_Sales_Under_Cost = "ON" And Frm_Main.OP_Exceed_Allowed_Discount = "OFF" And (Not Admin_Approval = "1")) Then ' اذا البيع اقل من التكلفة محظور قصاد تكلفة لو الفلاق شغال
            ' A new price equal to the cost also counts as under cost and is blocked.
            If (CDbl(T_New_Price.Text) <= CDbl(DG_Details("Cost_Price", DG_Details.SelectedRows(0).Index).Value.ToString)) Then
                Cls_Other_Functions.LocalizedMsgBox("You are selling the item under Cost, Contact your manager!")
                Exit Sub
            End If

        End If

        ' Ticking the stop-tax box zeroes the percentage, so both formulas below give a VAT amount
        ' of 0.
        If (CB_Stop_Sales_TAX.Checked = True) Then
            VAT_Percentage = "0"
        End If

        ' Mode "1" treats the new price as net and adds tax on top: 15% of 100 is 15. Otherwise
        ' the price already includes tax and the tax is extracted: 115 - 115/1.15 is 15.
        If (Frm_Main.Sales_VAT_Calculations = "1") Then
            VAT_Amount = (VAT_Percentage * 0.01) * T_New_Price.Text   '  الحصول على ضريبة الصنف من خلال مقدار المكتوب
        Else
            VAT_Amount = T_New_Price.Text - (T_New_Price.Text / ((VAT_Percentage * 0.01) + 1))   '  الحصول على ضريبة الصنف من خلال مقدار المكتوب
        End If

        ' The unit price is recomputed inside the SQL from the final price. Stones divide it by
        ' Weight_Diamond_A and other items divide it by Qty, so a final price of 500 with Qty 2
        ' stores 250.
        If (Inventory_Type = "Stones") Then
            sql = " Update Quotation_Details set item_discount =@Item_Discount, final_price=@Final_Price
                    ,VAT_Amount = @VAT_Amount,
                       Modified_By=@Modified_By,Description=@Description,
                Unit_Price= (@Unit_Price_Base / Weight_Diamond_A )
                    where ID= @ID"
        Else
            sql = " Update Quotation_Details set item_discount =@Item_Discount, 
                    final_price=@Final_Price
                    ,VAT_Amount = @VAT_Amount,
                       Modified_By=@Modified_By,
                       Description=@Description,
                Unit_Price= (@Unit_Price_Base / Qty )
                    where ID= @ID"

        End If


        cmd = New SqlClient.SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Item_Discount", T_Item_Discount.Text)
        cmd.Parameters.AddWithValue("@Final_Price", T_New_Price.Text)
        cmd.Parameters.AddWithValue("@VAT_Amount", If(VAT_Amount, ""))
        cmd.Parameters.AddWithValue("@Modified_By", Frm_Login.T_USER.Text.ToUpper)
        cmd.Parameters.AddWithValue("@Description", T_Description.Text)
        cmd.Parameters.AddWithValue("@Unit_Price_Base", CDec(T_New_Price.Text))
        cmd.Parameters.AddWithValue("@ID", DG_Details("ID", DG_Details.SelectedRows(0).Index).Value.ToString)
        ' The Finally closes the connection even when the update throws, but the exception itself
        ' is not caught in this sub.
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        Call Load_Order_Items()
        P_Discount.Visible = False
        P_Description.Visible = False

    End Sub



    'Closing Forms
    Private Sub Frm_Operations_Sales_Order_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing

        ' Only unsaved quotations (Save_Invoice_Flag "0") are touched on close. One with rows
        ' keeps its header, updated with customer, source and remarks. One without rows is flagged
        ' as deleted. Any database error is swallowed so that the form still closes.
        Try
            If (Rows_Count > 0 And Save_Invoice_Flag = "0") Then
                ' The header is matched on five values together: O_ID, operation day, day order
                ' ID, shift and counter.
                sql = "update Quotation_Main set C_ID=@C_ID,Source=@Source,
                    Remarks=@Remarks where O_ID =@O_ID and Operation_Day =@Operation_Day 
                    and Operation_Day_Order_Id=@Operation_Day_Order_ID  and Shift_ID=@Shift_ID and Counter =@Counter"

                cmd = New SqlClient.SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@C_ID", If(C_ID, ""))
                cmd.Parameters.AddWithValue("@Source", CB_Source.Text)
                cmd.Parameters.AddWithValue("@Remarks", T_INVOICE_REMARKS.Text)
                cmd.Parameters.AddWithValue("@O_ID", If(O_ID, ""))
                cmd.Parameters.AddWithValue("@Operation_Day", If(Operation_Day, ""))
                cmd.Parameters.AddWithValue("@Operation_Day_Order_ID", If(Operation_Day_Order_ID, ""))
                cmd.Parameters.AddWithValue("@Shift_ID", If(Shift_ID, ""))
                cmd.Parameters.AddWithValue("@Counter", If(Frm_Main.Counter, ""))
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
            ElseIf (Save_Invoice_Flag = "0") Then
                sql = "Update Quotation_Main set Delete_Flag='1', Delete_By =@Delete_By, 
                Delete_Date =@Delete_Date where O_ID =@O_ID and Operation_Day =@Operation_Day
                and Operation_Day_Order_Id=@Operation_Day_Order_ID  
                and Shift_ID=@Shift_ID and Counter =@Counter"
                cmd = New SqlClient.SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Delete_By", Frm_Login.T_USER.Text.ToUpper)
                cmd.Parameters.AddWithValue("@Delete_Date", CStr(Now))
                cmd.Parameters.AddWithValue("@O_ID", If(O_ID, ""))
                cmd.Parameters.AddWithValue("@Operation_Day", If(Operation_Day, ""))
                cmd.Parameters.AddWithValue("@Operation_Day_Order_ID", If(Operation_Day_Order_ID, ""))
                cmd.Parameters.AddWithValue("@Shift_ID", If(Shift_ID, ""))
                cmd.Parameters.AddWithValue("@Counter", If(Frm_Main.Counter, ""))
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()

            End If

        Catch ex As Exception

        End Try


        ' The counter is reset from the "Counter" app setting and the main form's order counter is
        ' reloaded. This step comes after the header statements because they still match on the
        ' form's current counter value.
        Frm_Main.Counter = System.Configuration.ConfigurationSettings.AppSettings.Get("Counter")
        Call Frm_Main.Load_Orders_Counter()

        'Close Port
        Try
            ' The serial port is closed last, and any failure to close it is ignored.
            comPort1.Close()
        Catch
        End Try

    End Sub
    'END Closing Forms



    Sub Load_Grid_H()
        ' Loads RT_HEADER ordered by its row column into the fast header grid. The grid needs at
        ' least eight columns: the first seven are set to width 120 and the eighth is hidden.
        sql = " SELECT * FROM RT_HEADER RT order by row "

        cmd = New SqlClient.SqlCommand(sql, con)
        adp = New SqlClient.SqlDataAdapter(cmd)
        Dim dt As New DataTable

        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()
        DG_FAST_HEADER.DataSource = dt
        DG_FAST_HEADER.Columns(0).Width = 120
        DG_FAST_HEADER.Columns(1).Width = 120
        DG_FAST_HEADER.Columns(2).Width = 120
        DG_FAST_HEADER.Columns(3).Width = 120
        DG_FAST_HEADER.Columns(4).Width = 120
        DG_FAST_HEADER.Columns(5).Width = 120
        DG_FAST_HEADER.Columns(6).Width = 120
        DG_FAST_HEADER.Columns(7).Visible = False


    End Sub

End Class
