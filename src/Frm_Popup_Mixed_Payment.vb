' Collects a split payment for the current sales order. On load it lists cash and each active card
' type in a grid with blank amounts, and it reads the client's account balance. As amounts are
' entered, Cal_Totals recomputes the received and remaining figures against Total_TTC and
' TOTAL_BALANCE. Saving marks the sales order as a mixed payment and saves its invoice. It then
' feeds each filled row into the client receipt voucher form and saves that before closing both
' forms.
Imports System.Data.SqlClient
Imports System.Configuration

Public Class Frm_Popup_Mixed_Payment

    Dim sql, sql2, sql3, Rest_API As String
    Dim con, con2, con3 As SqlConnection
    ''' <summary>
    ''' Total_TTC is the invoice total that payments are measured against. TOTAL_BALANCE is loaded
    ''' from the client's Account_Balance when the form loads.
    ''' </summary>
    Public Total_TTC, TOTAL_BALANCE As Double
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter

    Private Sub DG_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DG.CellContentClick
        Cal_Totals()
    End Sub

    ''' <summary>
    ''' Sums the grid amounts and writes the three result labels. It runs on every cell click, cell
    ''' enter and end of edit, and once more before saving.
    ''' </summary>
    Sub Cal_Totals()
        Try
            Dim Count As Integer = 0
            ' This total is a Double, so amounts with cents are added as entered.
            Dim TOTAL_RECIVED As Double = 0
            ' Example: Total_TTC 100 and TOTAL_BALANCE 40 with CASH 30 and VISA 50 gives received
            ' 80, remaining from total 20 and remaining from balance -40.
            Dim REMAINING_TOTAL As Double = Total_TTC, REMAINING_TOTAL_BALANCE As Double = TOTAL_BALANCE
            ' The loop stops before the grid's last row, so that row is never read here.
            Do
                ' A row counts only when it has both an amount and a payment type. With no such
                ' rows, the remaining values stay at Total_TTC and TOTAL_BALANCE.
                If DG.Item("AMOUNT", Count).Value.ToString.Trim <> "" Then
                    If DG.Item("PAYMENT TYPE", Count).Value.ToString.Trim <> "" Then
                        Try
                            ' Adding a cell that is not a number throws, which shows the message
                            ' and keeps the sum reached so far.
                            TOTAL_RECIVED = TOTAL_RECIVED + DG.Item("AMOUNT", Count).Value
                            REMAINING_TOTAL = Total_TTC - TOTAL_RECIVED
                            REMAINING_TOTAL_BALANCE = TOTAL_BALANCE - TOTAL_RECIVED
                        Catch
                            LocalizedMsgBox("Amount Provided is in the wrong format")
                        End Try
                    End If
                End If
                Count = Count + 1
            Loop Until Count = DG.Rows.Count - 1

            L_TOTAL_RECEIVED.Text = "TOTAL RECEIVED " & Frm_Main.Main_Currency_Label & " " & TOTAL_RECIVED
            L_Remaining_From_Total.Text = "REMAINING FROM TOTAL " & Frm_Main.Main_Currency_Label & " " & REMAINING_TOTAL
            L_Remaining_From_Balance.Text = "REMAINING FROM BALANCE " & Frm_Main.Main_Currency_Label & " " & REMAINING_TOTAL_BALANCE
        Catch
        End Try
    End Sub


    Private Sub B_CSAVE_PAYMENT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_CSAVE_PAYMENT.Click

        ' Refreshes the labels only; the amounts that are saved are read again from the grid cells
        ' below.
        Cal_Totals()

        ' A details grid with one row is treated as an invoice with no lines.
        If Frm_Operations_Sales_Order.DG_Details.RowCount = 1 Then
            LocalizedMsgBox("You Can't Close and empty Invoice", MsgBoxStyle.Information, "")
            Exit Sub
        Else

            ' An open voucher form of either kind stops the save before the sales order is
            ' changed.
            If Application.OpenForms().OfType(Of Frm_Accounts_Client_Receipt_Voucher).Any = True Then
                LocalizedMsgBox("Please Close the Client Receipt Voucher First", MsgBoxStyle.Information, "")
                Exit Sub
            End If

            If Application.OpenForms().OfType(Of Frm_Accounts_Client_Receipt_Voucher_995).Any = True Then
                LocalizedMsgBox("Please Close the Client Receipt Voucher First", MsgBoxStyle.Information, "")
                Exit Sub
            End If

            ' The buttons are hidden and the payment type and method are set before Save_Invoice
            ' runs, so the invoice is saved with these values in place.
            Frm_Operations_Sales_Order.B_Cash.Visible = False
            Frm_Operations_Sales_Order.B_Visa.Visible = False
            Frm_Operations_Sales_Order.B_Credit_Order.Visible = False
            Frm_Operations_Sales_Order.Payment_Type = "MIXED PAYMENT"
            Frm_Operations_Sales_Order.Payment_Method = "LAYAWAY / ON ACCOUNT / MIXED PAYMENT"
            Frm_Operations_Sales_Order.Save_Invoice()

            'SAVE INTO PAYMENT
            Dim Count As Integer = 0
            ' Each row with an amount is pushed into the receipt voucher through its controls and
            ' its add button, as if entered by hand. Only the amount decides whether a row is
            ' sent.
            Do
                Dim Pay_Method As String = DG.Item("PAYMENT TYPE", Count).Value.ToString
                Dim Pay_Amount As String = DG.Item("AMOUNT", Count).Value.ToString
                If Pay_Amount <> "" Then
                    ' CASH selects the cash option. Any other type text selects credit card and is
                    ' copied into the card type box.
                    If Pay_Method = "CASH" Then
                        Frm_Accounts_Client_Receipt_Voucher.RB_Cash.Checked = True
                    Else
                        Frm_Accounts_Client_Receipt_Voucher.RB_Credit_Card.Checked = True
                        Frm_Accounts_Client_Receipt_Voucher.CB_Card_Type.Text = Pay_Method
                    End If
                    Frm_Accounts_Client_Receipt_Voucher.T_AMOUNT_usd.Text = Pay_Amount
                    Frm_Accounts_Client_Receipt_Voucher.B_Add1_Click(Nothing, Nothing)
                End If
                Count = Count + 1
            Loop Until Count = DG.Rows.Count - 1

            ' The voucher is saved and printed only when its payment grid row count is other than
            ' one.
            If Frm_Accounts_Client_Receipt_Voucher.DG_PMT.RowCount <> 1 Then
                Frm_Accounts_Client_Receipt_Voucher.B_Saveandprint_Click(Nothing, Nothing)
            End If

            ' The exchange barcode prompt appears only when the main form's setting trims to "1".
            If Frm_Main.Barcode_Exchange.Trim = "1" Then
                Dim Mitem7 As Object = LocalizedMsgBox("Do you want to print an Exchange Barcode?", 276, "Press Yes to Print !")
                If Mitem7 = MsgBoxResult.Yes Then
                    Frm_Operations_Sales_Order.Print_Return_Barcodes()
                End If
            End If

        End If

        ' This does not run after the empty invoice message or the voucher checks.
        Frm_Operations_Sales_Order.Close()
        Me.Close()

    End Sub

    Private Sub B_CANCEL_PAYMENT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_CANCEL_PAYMENT.Click
        Me.Close()
    End Sub

    Private Sub Frm_Popup_Mixed_Payment_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        ApplyHoverTranslations(Me)
        con = New SqlConnection
        ' The connection string is the first entry in appSettings.
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)

        ' With no client selected, the form closes before any query runs.
        If Frm_Operations_Sales_Order.C_ID = "" Then
            LocalizedMsgBox("Need to Select the Client first")
            Me.Close()
            Exit Sub
        End If

        'Cards
        sql = "
         Select top(1) '0','CASH' AS [PAYMENT TYPE],'' AS [AMOUNT]  from Setup_Cards_Type
           UNION ALL select id,Card_Type ,'' from Setup_Cards_Type where delete_flag='0' 
            "
        ' The CASH row with id 0 comes first. It is taken with top(1) from Setup_Cards_Type, so it
        ' appears only if that table has rows. Every card type whose delete_flag is '0' follows,
        ' and every AMOUNT starts empty.
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable
        con.Open()
        ' ExecuteNonQuery runs the select once, and Fill then runs it again to load the table.
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()
        DG.DataSource = dt
        ' Hides the id column, leaving only the type and the amount visible.
        DG.Columns(0).Visible = False
        DG.Columns(1).Width = 150
        DG.Columns(2).Width = 150
        DG.Rows(0).Selected = False

        'Balance
        sql = "Select Account_Balance from Clients where ID=@ID"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@ID", Frm_Operations_Sales_Order.C_ID)
        adp = New SqlDataAdapter(cmd)
        dt = New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()
        ' Rows(0) is read directly, so the client id must match a Clients row.
        TOTAL_BALANCE = dt.Rows(0).Item("Account_Balance")
        ' Shows the balance plus the invoice total rounded to two places; for example, 40 and
        ' 100.25 give 140.25.
        L_Balance.Text = "TOTAL BALANCE " & Frm_Main.Main_Currency_Label & " " & Math.Round(TOTAL_BALANCE + Total_TTC, 2)

    End Sub

    Private Sub DG_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs) Handles DG.CellEndEdit
        Cal_Totals()
    End Sub

    ''' <summary>
    ''' Entering any cell also recalculates, so the labels follow the focus as well as the edits.
    ''' </summary>
    Private Sub DG_CellEnter(sender As Object, e As DataGridViewCellEventArgs) Handles DG.CellEnter
        Cal_Totals()
    End Sub
End Class
