' Records a return of sold items against an invoice. On opening it claims a new return number,
' writes an empty return header and lists the invoice lines that still have a returnable quantity.
' Clicking one of those lines copies it into the return details and zeroes its returnable
' quantity, then the grids, subtotal and total are recomputed. Saving stores the totals, credits
' the client's statement and balance, fills a print staging table and opens the print form;
' closing unsaved gives the quantities back and deletes the header and details. With Receiver
' "PRINT" the form reloads an existing return and only writes staging rows for reprinting.
Imports System.Data.SqlClient
Imports System.Configuration
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared

Public Class Frm_Operations_Setting_Return
    Dim sql As String
    ''' <summary>
    ''' One connection and command are shared by every method; each step opens the connection just
    ''' before executing and closes it right after, so a step that throws midway leaves it open.
    ''' </summary>
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter
    Public Currency As String
    Public Equivalent_LBP As String
    ''' <summary>
    ''' Set by the opener before the form loads: "PRINT" reopens an existing return for reprinting,
    ''' any other value starts a new return.
    ''' </summary>
    Public Receiver As String
    ''' <summary>
    ''' Stays 0 until Save_Return runs or the form is a reprint; while it is 0, confirming the close
    ''' deletes the return header and details.
    ''' </summary>
    Dim save As Integer
    ''' <summary>
    ''' Set to 1 right before a close that follows saving or printing, so FormClosing neither
    ''' prompts nor deletes anything.
    ''' </summary>
    Dim Skip_Close_Confirmation As Integer
    Dim VAT As String
    ''' <summary>
    ''' Date written into the header and every print row: Now for a new return, the stored date on a
    ''' reprint.
    ''' </summary>
    Dim Return_Date As String
    Private currencies As New List(Of CurrencyInfo)
    Dim QTY_SQM As String
    Dim Qty_SQM_Stock As String
    Dim QTY_BOX As String
    Dim SQM_PER_BOX As String
    Dim QTY_BOX_Stock As String
    Dim Total_Price As String
    Dim Item_Discount As String
    Dim Final_Price As String
    Dim Total_Cost As String
    Private Sub Frm_Operations_Return_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        ' Answering No cancels the close; Yes on an unsaved return undoes everything it wrote.
        If Skip_Close_Confirmation <> 1 Then
            If MessageBox.Show("Are you Sure you want to Close?", "Close Confirmaiton", MessageBoxButtons.YesNo) = DialogResult.Yes Then
                If save = 0 Then
                    Try
                        ' Its lines' quantities go back to the invoice lines first.
                        Give_Back_Return_Qty()

                        ' The details are deleted only after Give_Back_Return_Qty, which reads
                        ' them to know what to restore. Each block swallows its own errors, so the
                        ' header delete is still tried if this one fails.
                        sql = " Delete Setting_Order_Return_Details where R_ID = @R_ID"
                        cmd = New SqlCommand(sql, con)
                        cmd.Parameters.AddWithValue("@R_ID", T_Return_Number.Text)
                        con.Open()
                        cmd.ExecuteNonQuery()
                        con.Close()

                    Catch
                    End Try

                    Try
                        sql = " Delete Setting_Order_Return where R_ID = @R_ID"
                        cmd = New SqlCommand(sql, con)
                        cmd.Parameters.AddWithValue("@R_ID", T_Return_Number.Text)
                        con.Open()
                        cmd.ExecuteNonQuery()
                        con.Close()
                    Catch
                    End Try
                End If
            Else
                e.Cancel = True
            End If
        End If
    End Sub

    Private Sub Frm_Operations_Return_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        Cls_Other_Functions.ApplyHoverTranslations(Me)
        ' The connection string is the first entry in the application's appSettings.
        con = New SqlConnection
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)
        Skip_Close_Confirmation = 0
        save = 0
        If Receiver <> "PRINT" Then
            T_Entry_Date.Text = Now

            ' Highest numeric return number so far; on an empty table MAX gives NULL, which reads
            ' as an empty string below.
            sql = " select max(cast(R_ID as int))  from Setting_Order_Return "
            cmd = New SqlCommand(sql, con)
            adp = New SqlDataAdapter(cmd)
            Dim ds As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(ds)
            con.Close()
            DG_Temp.DataSource = ds
            T_Return_Number.Text = DG_Temp(0, 0).Value.ToString

            Dim Check_So As Integer
            Check_So = 0


            ' Check_So marks the very first return, whose number "1" is used as is.
            If T_Return_Number.Text = "" Then
                Check_So = 1
                T_Return_Number.Text = "1"
            End If

            Return_Date = Now

            ' The latest return may be one left unsaved, recognised by a NULL total, since in this
            ' form only Save_Return fills Total. Such a leftover is removed and its number reused;
            ' otherwise the next number is taken, e.g. max 41 with a total gives 42.
            If T_Return_Number.Text <> "1" Then

                sql = " select total FROM Setting_Order_Return  where R_ID=@R_ID "
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@R_ID", T_Return_Number.Text)
                adp = New SqlDataAdapter(cmd)
                Dim dt As New DataTable
                con.Open()
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(dt)
                con.Close()
                DG_DROP.DataSource = dt

                If DG_DROP(0, 0).Value.ToString = "" Then

                    ' The header goes first; the details must still exist when
                    ' Give_Back_Return_Qty reads them.
                    sql = " delete Setting_Order_Return where R_ID=@R_ID"
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@R_ID", T_Return_Number.Text)
                    con.Open()
                    cmd.ExecuteNonQuery()
                    con.Close()

                    ' Its lines' quantities go back to the invoice lines, as on closing without
                    ' saving.
                    Give_Back_Return_Qty()

                    sql = " delete Setting_Order_Return_Details where R_ID=@R_ID"
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@R_ID", T_Return_Number.Text)
                    con.Open()
                    cmd.ExecuteNonQuery()
                    con.Close()
                Else

                    T_Return_Number.Text = CInt(T_Return_Number.Text) + 1
                End If

            ElseIf Check_So = 0 Then

                ' Reached when the max was already 1: the new number becomes 2, without the
                ' leftover check above.
                T_Return_Number.Text = CInt(T_Return_Number.Text) + 1

            End If

            ' Writing the header now claims the number; the detail rows refer to it by R_ID.
            sql = " Insert Into Setting_Order_Return ( R_ID,O_ID,Entry_Date,Employee) values (@R_ID,@O_ID,@Entry_Date,@Employee)"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@R_ID", T_Return_Number.Text)
            cmd.Parameters.AddWithValue("@O_ID", T_Invoice_Number.Text)
            cmd.Parameters.AddWithValue("@Entry_Date", Return_Date)
            cmd.Parameters.AddWithValue("@Employee", Frm_Login.T_USER.Text)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()

            load_Sales_Charge_Details()

        Else
            ' A reprint prints the return's date, which its look-up put in T_Entry_Date.
            Return_Date = T_Entry_Date.Text
            B_Save_Close.Text = "Print Invoice Return"
            save = 1
            load_Order_Return_Details()

        End If
    End Sub


    ''' <summary>
    ''' Gives the quantities of return T_Return_Number's lines back to the invoice lines they were
    ''' taken from (same invoice, description and total price), so that they can be returned again.
    ''' </summary>
    Sub Give_Back_Return_Qty()
        ' For each return line, the lowest-ID invoice line with the same invoice, description and
        ' total price and qty_r of 0 is chosen, and its qty_r gets the summed Qty of the matching
        ' return lines. Invoice lines with qty_r above 0 are left untouched.
        sql = " update Setting_Invoice_Details set qty_r = qty_r + (select sum(R.Qty) from Setting_Order_Return_Details R where R.R_ID=@R_ID and R.O_ID=Setting_Invoice_Details.I_ID and R.Description=Setting_Invoice_Details.Description and R.Price=Setting_Invoice_Details.Total_Price)
            where ID in (select min(D.ID) from Setting_Invoice_Details D, Setting_Order_Return_Details R where R.R_ID=@R_ID and D.I_ID=R.O_ID and D.Description=R.Description and D.Total_Price=R.Price and D.qty_r=0 group by R.ID)"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@R_ID", T_Return_Number.Text)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
    End Sub


    Sub load_Sales_Charge_Details()

        ' Only lines with something left to return are listed; a line drops out once a click
        ' zeroes its qty_r.
        sql = "Select ID, Description,Charge,Qty_R,Stone_Price,Total_Price from Setting_Invoice_Details where QTY_R > 0 and I_ID = @I_ID  "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@I_ID", T_Invoice_Number.Text)
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()
        DG_Buffer.DataSource = dt
        ' The click handler reads column 1 as the line ID, which is hidden here.
        DG_Buffer.Columns(1).Visible = False

    End Sub


    Sub load_Order_Return_Details()

        ' Lines already added to the current return, read back by Print_Return.
        sql = "Select ID,Description,Price,Qty from Setting_Order_Return_Details where R_ID =@R_ID "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@R_ID", T_Return_Number.Text)
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()
        DG_Return_Details.DataSource = dt
        DG_Return_Details.Columns(1).Visible = False

    End Sub

    Sub Load_Return_Sum()

        ' Price already holds each line's total price, so it is summed without Qty. A return with
        ' no lines gives NULL, shown as "0".
        sql = " select sum(Price)  from Setting_Order_Return_Details where R_ID =@R_ID"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@R_ID", T_Return_Number.Text)
        adp = New SqlDataAdapter(cmd)
        Dim ds As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(ds)
        con.Close()
        DG_Temp.DataSource = ds
        T_Subtotal.Text = DG_Temp(0, 0).Value.ToString
        If T_Subtotal.Text = "" Then T_Subtotal.Text = "0"
        T_Subtotal.Text = Math.Round(CDbl(T_Subtotal.Text), 2)

        Trigger_Discount()

    End Sub


    Sub Trigger_Discount()

        ' T_Discount is a percentage, applied through implicit text conversion: subtotal 200 with
        ' discount 10 gives 200 - 200*0.01*10 = 180. An empty discount leaves the total equal to
        ' the subtotal.
        If T_Discount.Text = "" Then

            T_Total.Text = T_Subtotal.Text

        Else

            T_Total.Text = T_Subtotal.Text - T_Subtotal.Text * 0.01 * T_Discount.Text
            T_Total.Text = Math.Round(CDbl(T_Total.Text), 2)
        End If
    End Sub

    Private Sub B_CLOSE_Click(sender As Object, e As EventArgs) Handles B_CLOSE.Click
        Me.Close()
    End Sub

    Private Sub T_Discount_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Discount.KeyPress
        ' Every keystroke is swallowed, so the discount can't be typed into this form.
        e.Handled = True
    End Sub

    Private Sub DG_Buffer_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG_Buffer.CellContentClick
        ' The last grid row is the new-row placeholder and is ignored. The clicked line's whole
        ' remaining quantity is returned, since T_Item_Qty is filled from the grid; columns are
        ' read as 1 = ID, 2 = description, 4 = quantity, 6 = total price.
        If DG_Buffer.SelectedRows(0).Index <> DG_Buffer.RowCount - 1 Then

            T_Item_Qty.Text = DG_Buffer(4, DG_Buffer.SelectedRows(0).Index).Value.ToString

            ' On a reprint a click only shows the quantity and writes nothing.
            If Receiver <> "PRINT" Then
                T_ID.Text = DG_Buffer(1, DG_Buffer.SelectedRows(0).Index).Value.ToString
                Dim Qty As String = T_Item_Qty.Text
                Dim Total_Price As String = DG_Buffer(6, DG_Buffer.SelectedRows(0).Index).Value.ToString * Qty

                ' Price stores the line's total price from column 6, which Give_Back_Return_Qty
                ' later matches against Total_Price.
                sql = " Insert Into Setting_Order_Return_Details ( R_ID,O_ID,Entry_Date,Description,Price,Qty) values (@R_ID,@O_ID,@Entry_Date,@Description,@Price,@Qty)"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@R_ID", T_Return_Number.Text)
                cmd.Parameters.AddWithValue("@O_ID", T_Invoice_Number.Text)
                cmd.Parameters.AddWithValue("@Entry_Date", T_Entry_Date.Text)
                cmd.Parameters.AddWithValue("@Description", DG_Buffer(2, DG_Buffer.SelectedRows(0).Index).Value.ToString)
                cmd.Parameters.AddWithValue("@Price", DG_Buffer(6, DG_Buffer.SelectedRows(0).Index).Value.ToString)
                cmd.Parameters.AddWithValue("@Qty", Qty)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()

                ' Zeroing qty_r hides the line from the buffer grid and marks it as the line
                ' Give_Back_Return_Qty restores on undo.
                sql = " Update Setting_Invoice_Details set qty_r = '0' where  id =@ID"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@ID", T_ID.Text)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()

                T_Item_Qty.Clear()
                T_Item_Qty.Focus()

                ' The sum is reloaded last so the subtotal and total reflect the detail row just
                ' added.
                Call load_Sales_Charge_Details()
                Call load_Order_Return_Details()
                Call Load_Return_Sum()
            End If
        End If

    End Sub

    Private Sub B_Save_Close_Click(sender As Object, e As EventArgs) Handles B_Save_Close.Click

        Try
            If Receiver = "PRINT" Then
                Print_Return()
                Skip_Close_Confirmation = 1
                Me.Close()
            Else
                Dim Row_Count As Integer = DG_Return_Details.RowCount

                ' RowCount includes the new-row placeholder, so 1 means no line has been returned.
                If Row_Count = 1 Then

                    Cls_Other_Functions.LocalizedMsgBox("There are no Returned items!", MsgBoxStyle.Information, "")

                Else

                    ' save is 1 before printing, so if Print_Return fails the form stays open and
                    ' a later close keeps the saved return.
                    Save_Return()
                    save = 1
                    Print_Return()
                    Skip_Close_Confirmation = 1
                    Me.Close()
                End If
            End If
        Catch ex As Exception
            ' Closes a connection left open by the failing step, since opening an already open
            ' SqlConnection throws on the next call.
            con.Close()
            MessageBox.Show(ex.Message)
        End Try

    End Sub

    Sub Save_Return()

        sql = "Update Setting_Order_Return set Subtotal=@Subtotal,discount=@Discount,Total=@Total,c_ID=@C_ID where R_ID=@R_ID"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Subtotal", T_Subtotal.Text)
        cmd.Parameters.AddWithValue("@Discount", T_Discount.Text)
        cmd.Parameters.AddWithValue("@Total", T_Total.Text)
        cmd.Parameters.AddWithValue("@C_ID", T_C_ID.Text)
        cmd.Parameters.AddWithValue("@R_ID", T_Return_Number.Text)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()

        ' The client's balance goes down by the return total, converted implicitly from text:
        ' before 500 with total 180 gives 320.
        T_Balance_After.Text = T_Balance_Before.Text - T_Total.Text


        ' The statement row books the total as a credit with zero debit, reference 'INV RETURN'
        ' and priority 5, linked to the return number.
        sql = " Insert Into Client_Statement ( Entry_date,Debit,Credit,balance_before,balance_after,Reference,C_ID,R_ID,Priority) values (@Entry_Date,'0',@Credit,@Balance_Before,@Balance_After,'INV RETURN',@C_ID,@R_ID,'5')"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Entry_Date", T_Entry_Date.Text)
        cmd.Parameters.AddWithValue("@Credit", T_Total.Text)
        cmd.Parameters.AddWithValue("@Balance_Before", T_Balance_Before.Text)
        cmd.Parameters.AddWithValue("@Balance_After", T_Balance_After.Text)
        cmd.Parameters.AddWithValue("@C_ID", T_C_ID.Text)
        cmd.Parameters.AddWithValue("@R_ID", T_Return_Number.Text)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()

        ' The client's stored balance is overwritten with the computed value, not adjusted in SQL.
        sql = " Update clients set Account_Balance = @Account_Balance where ID=@ID"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Account_Balance", T_Balance_After.Text)
        cmd.Parameters.AddWithValue("@ID", T_C_ID.Text)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()

        save = 1

    End Sub

    Sub Print_Return()
        ' The staging table is emptied entirely, so afterwards it holds only this return's rows.
        sql = " delete Z_Setting_Invoice "
        cmd = New SqlCommand(sql, con)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()

        Dim Z As Int16

        Z = 0
        ' One row per returned line, each repeating the header values; rows 0 through Rows.Count -
        ' 2 are written, skipping the placeholder. Description, price and quantity come from
        ' columns 1 to 3.
        Do

            sql = "insert into Z_Setting_Invoice (R_ID,O_ID,Description,Price,Qty,C_ID,Client,Entry_Date,Subtotal,Discount,Total) values (@R_ID,@O_ID,@Description,@Price,@Qty,@C_ID,@Client,@Entry_Date,@Subtotal,@Discount,@Total)"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@R_ID", T_Return_Number.Text.ToString)
            cmd.Parameters.AddWithValue("@O_ID", T_Invoice_Number.Text.ToString)
            cmd.Parameters.AddWithValue("@Description", DG_Return_Details(1, Z).Value.ToString)
            cmd.Parameters.AddWithValue("@Price", DG_Return_Details(2, Z).Value.ToString)
            cmd.Parameters.AddWithValue("@Qty", DG_Return_Details(3, Z).Value.ToString)
            cmd.Parameters.AddWithValue("@C_ID", T_C_ID.Text)
            cmd.Parameters.AddWithValue("@Client", T_Client.Text)
            cmd.Parameters.AddWithValue("@Entry_Date", Return_Date)
            cmd.Parameters.AddWithValue("@Subtotal", T_Subtotal.Text)
            cmd.Parameters.AddWithValue("@Discount", T_Discount.Text)
            cmd.Parameters.AddWithValue("@Total", T_Total.Text)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()

            Z = Z + 1
        Loop Until Z = DG_Return_Details.Rows.Count - 1


        ' Opens the print form once all staging rows are written.
        Frm_Print_Setting_Return.Show()

    End Sub


    Private Sub T_Item_Qty_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Item_Qty.KeyPress


        ' Allows digits, backspace (8) and '.' (46), with at most one '.' in the field; any other
        ' key is dropped.
        If (Char.IsNumber(CChar(CStr(e.KeyChar))) Or Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 46) Then
            If CStr(e.KeyChar) = "." Then
                If T_Item_Qty.Text.IndexOf(".") > -1 Then
                    e.Handled = True
                End If
            End If
        Else
            e.Handled = True
        End If

    End Sub

    Private Sub DG_Return_Details_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG_Return_Details.CellContentClick

    End Sub
End Class
