' Lists clients with non-zero cash or gold balances in a grid, narrowed by a search box and two
' radio buttons, and opens a payment or receipt voucher for the chosen client. The load handler
' applies language and layout, then creates the connection that Load_Details and Button1_Click
' both reuse. Each query method rebuilds the shared sql, cmd and adp fields and rebinds the grid.
' Button1_Click swaps in a per-client summary of pending consignment items, which stays until a
' filter change reloads the client list.
Imports System.Configuration
Imports System.Data.SqlClient

Public Class Frm_Operations_Layaway_Management
    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter

    Private Sub Frm_Operations_Layaway_Management_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        SwitchLanguage(Me, Frm_Main.Default_Language)
        ' ALL CONTROLS
        ControlCustomizer.LayoutConfigFromMain(Me)
        ApplyHoverTranslations(Me)
        '
        con = New SqlConnection
        ' The connection string is the first appSettings entry, and it must be set before
        ' Load_Details opens the connection.
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)
        Load_Details()
    End Sub
    ''' <summary>
    ''' Builds the client query from the current filter state, runs it and binds the result to the
    ''' grid, hiding columns the user should not see.
    ''' </summary>
    Sub Load_Details()

        sql = " select ID,Name,Mobile,Account_Balance,Account_Balance_Gold, Last_Transaction_Date,Address
            FROM Clients where delete_flag='0'   "

        If T_CLIENT_FILTER.Text <> "" Then
            ' Both names share one parameter, so typing "05" becomes "%05%" and matches any client
            ' whose mobile or name contains 05.
            sql = sql + " and ( Mobile like @Filter or Name like @Filter )"
        End If

        ' Neither radio checked falls to the last branch, which keeps only clients whose cash and
        ' gold balances are both non-zero.
        If RB_QTY_Greater_Zero.Checked = True Then
            sql = sql + " and ( Account_Balance > 0 or Account_Balance_Gold > 0)  "
        ElseIf RB_QTY_Less_Zero.Checked = True Then
            sql = sql + " and ( Account_Balance < 0 or Account_Balance_Gold < 0)   "
        Else
            sql = sql + " and Account_Balance <> 0 and Account_Balance_Gold <> 0 "
        End If
        ' Sorts by Last_Transaction_Date ascending, so the oldest transaction comes first.
        sql = sql + "order by Last_Transaction_Date Asc "


        cmd = New SqlCommand(sql, con)
        ' The parameter is added under the same test that adds @Filter to the SQL; the two checks
        ' must stay matched, or the query references an undeclared parameter.
        If T_CLIENT_FILTER.Text <> "" Then
            cmd.Parameters.AddWithValue("@Filter", "%" + T_CLIENT_FILTER.Text + "%")
        End If
        adp = New SqlDataAdapter(cmd)
        Dim DS As New DataTable
        Try
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(DS)
        Finally
            ' Closes the connection even when Fill throws; the exception still reaches the caller.
            con.Close()
        End Try
        dg.DataSource = DS
        ' ID and Address are only hidden, so the click handler can still read them from the row.
        dg.Columns("ID").Visible = False
        dg.Columns("Address").Visible = False
        ' The gold balance column is shown only when Client995, trimmed, equals "1".
        If Frm_Main.Client995.Trim <> "1" Then
            dg.Columns("Account_Balance_Gold").Visible = False
        End If

    End Sub

    Private Sub B_Close1_Click(sender As Object, e As EventArgs) Handles B_Close1.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Re-queries on every keystroke.
    ''' </summary>
    Private Sub T_CLIENT_FILTER_TextChanged(sender As Object, e As EventArgs) Handles T_CLIENT_FILTER.TextChanged
        Load_Details()
    End Sub

    Private Sub RB_QTY_Greater_Zero_Click(sender As Object, e As EventArgs) Handles RB_QTY_Greater_Zero.Click
        Load_Details()
    End Sub

    Private Sub RB_QTY_Less_Zero_Click(sender As Object, e As EventArgs) Handles RB_QTY_Less_Zero.Click
        Load_Details()
    End Sub

    ''' <summary>
    ''' Reads the first selected row rather than the clicked cell's row. With no selection, or after
    ''' the consignment summary has replaced the columns, the lookup throws and the catch shows the
    ''' message.
    ''' </summary>
    Private Sub dg_CellContentClick_1(sender As Object, e As DataGridViewCellEventArgs) Handles dg.CellContentClick
        Try
            Dim result As String = dg.Item("Account_Balance", dg.SelectedRows(0).Index).Value.ToString

            ' The string is compared numerically: "-150.5" opens a payment voucher, while "0" or
            ' "20" opens a receipt voucher.
            If result < 0 Then
                ' Payment voucher
                Frm_Accounts_Client_Payment_Voucher.T_C_ID.Text = dg.Item("ID", dg.SelectedRows(0).Index).Value.ToString
                Frm_Accounts_Client_Payment_Voucher.T_NAME.Text = dg.Item("Name", dg.SelectedRows(0).Index).Value.ToString
                Frm_Accounts_Client_Payment_Voucher.Balance_Before = result
                Frm_Accounts_Client_Payment_Voucher.T_Account_USD.Text = result
                Frm_Accounts_Client_Payment_Voucher.Mobile = dg.Item("Mobile", dg.SelectedRows(0).Index).Value.ToString
                Frm_Accounts_Client_Payment_Voucher.Address = dg.Item("Address", dg.SelectedRows(0).Index).Value.ToString
                Frm_Accounts_Client_Payment_Voucher.RECEIVER = "NEW"
                Frm_Accounts_Client_Payment_Voucher.Show()

            Else
                ' Receipt Voucher
                Frm_Accounts_Client_Receipt_Voucher.T_C_ID.Text = dg.Item("ID", dg.SelectedRows(0).Index).Value.ToString
                Frm_Accounts_Client_Receipt_Voucher.T_Client_NAME.Text = dg.Item("Name", dg.SelectedRows(0).Index).Value.ToString
                Frm_Accounts_Client_Receipt_Voucher.Balance_Before = result
                Frm_Accounts_Client_Receipt_Voucher.T_Account_USD.Text = result
                Frm_Accounts_Client_Receipt_Voucher.Mobile = dg.Item("Mobile", dg.SelectedRows(0).Index).Value.ToString
                Frm_Accounts_Client_Receipt_Voucher.Address = dg.Item("Address", dg.SelectedRows(0).Index).Value.ToString
                Frm_Accounts_Client_Receipt_Voucher.RECEIVER = "NEW"
                Frm_Accounts_Client_Receipt_Voucher.Show()

            End If
            ' This form closes once the voucher form is shown.
            Me.Close()

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub RB_QTY_Less_Zero_CheckedChanged(sender As Object, e As EventArgs) Handles RB_QTY_Less_Zero.CheckedChanged

    End Sub

    ''' <summary>
    ''' Unions jewelry lines (non-stone items joined to Inventory, summing gold weight) with stone
    ''' lines (joined to Stones_Inventory, weight fixed at '0'), both limited to Pending, undeleted
    ''' details. The price is price times qty_R less item_discount percent: 100 × 2 with 10 gives
    ''' 200 − 20 = 180.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' CLIENTS WITH PENDING CONSIGNMENT

        sql = "select  'Jewelry' as [Type],C.Name, Sum(Od.Weight_Gold) as [Total Weight Gold],
                Sum((od.Price  * od.qty_R) - (od.Price*od.Qty_R)*0.01*(od.item_discount)) As [Total Selling Price]
                from Consignment_Main O, Consignment_Details OD,Clients C,Inventory I 
        where od.Status='Pending' and  C.ID=O.C_ID and  I.ID=OD.Stock_ID and
        OD.Entry_Date=O.O_Date and O.O_ID = OD.O_ID  and od.delete_Flag='0' and od.Inventory_Type <>'Stones'
            Group by C.Name  "
        '
        sql = sql + " Union All select 'Stones' as [Type], C.Name, '0',         
        Sum((od.Price  * od.qty_R) - (od.Price*od.Qty_R)*0.01*(od.item_discount)) 
        From Consignment_Main O, Consignment_Details OD,Clients C,Stones_Inventory I 
        where od.Status='Pending' and  C.ID=O.C_ID and  I.ID=OD.Stock_ID and
        OD.Entry_Date=O.O_Date and O.O_ID = OD.O_ID  and od.delete_Flag='0' and od.Inventory_Type ='Stones'
            Group by C.Name  "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim Ds As New DataTable
        Try
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(Ds)
        Finally
            con.Close()
        End Try
        dg.DataSource = Ds

    End Sub

    Private Sub RB_QTY_Greater_Zero_CheckedChanged(sender As Object, e As EventArgs) Handles RB_QTY_Greater_Zero.CheckedChanged

    End Sub
End Class
