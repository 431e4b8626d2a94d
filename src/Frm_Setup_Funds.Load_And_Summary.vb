Imports System.Data.SqlClient
Partial Public Class Frm_Setup_Funds
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Opens on the summary page alone (the other pages are swapped in by its buttons), fills the
    ''' warehouse and bank lists and shows the fund balances.
    ''' </summary>
    Private Sub Frm_Setup_Funds_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        con = New SqlConnection(System.Configuration.ConfigurationManager.AppSettings.Item(0))
        For Each tp As TabPage In New TabPage() {TP_Transfers, TP_Adjustment, TP_Cheques_Bank, TP_Gold_Stock_Update, TP_Funds_Transfers, TP_Warehouse_Funds_Adjustment}
            TC_Funds.Controls.Remove(tp)
        Next
        Dim wh As DataTable = Fill_Table("select Warehouse from Setup_Warehouses where delete_flag='0' order by ID")
        For Each cb As ComboBox In New ComboBox() {CB_warehouse, CB_Warehouse_From, CB_Warehouse_To, CB_Warehouse_Transfer, CB_warehouse_Banks}
            cb.Items.Clear()
            For Each r As DataRow In wh.Rows
                cb.Items.Add(r(0).ToString)
            Next
        Next
        Dim acc As DataTable = Fill_Table("select Account from Setup_Accounts where delete_flag='0' order by Account")
        For Each cb As ComboBox In New ComboBox() {CB_Account, CB_Bank2}
            cb.Items.Clear()
            For Each r As DataRow In acc.Rows
                cb.Items.Add(r(0).ToString)
            Next
        Next
        Check_Fund_Account()
        Check_RB()
        Load_Summary()
    End Sub

    Private Function Fill_Table(query As String) As DataTable
        cmd = New SqlCommand(query, con)
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable
        adp.Fill(dt)
        Return dt
    End Function

    ''' <summary>
    ''' Puts the latest funds snapshot (the last Funds row) into the safe and cashier balance boxes;
    ''' with no row yet every balance is 0.
    ''' </summary>
    Public Sub Refresh_Accounts()
        Dim dt As DataTable = Fill_Table("select top 1 Safe_Usd, Safe_Secondary, Safe_Gold_18K, Safe_Gold_21K, Safe_Gold_14K, Safe_Gold_24K, Safe_Gold_22K, Safe_Gold_995, Cashier_Usd, Safe_Cheques, Cashier_Cheques from Funds order by ID desc")
        Dim boxes As TextBox() = {T_Safe_Usd_Balance, T_Safe_Secondary_Balance, T_Safe_Gold_Balance_18K, T_Safe_Gold_Balance_21K, T_Safe_Gold_Balance_14K, T_Safe_Gold_Balance_24K, T_Safe_Gold_Balance_22K, T_Safe_Gold_Balance_Main, T_Cashier_Balance_USD, T_Safe_Cheque_Balance, T_Cashier_Cheque_Balance}
        For i As Integer = 0 To boxes.Length - 1
            If dt.Rows.Count = 0 OrElse dt.Rows(0)(i).ToString = "" Then
                boxes(i).Text = "0"
            Else
                boxes(i).Text = dt.Rows(0)(i).ToString
            End If
        Next
        ' The gold stock update page shows the same safe gold balances (18K to 995).
        Dim goldPage As TextBox() = {T_SU_18, T_SU_21, T_SU_14, T_SU_24, T_SU_22, T_SU_995}
        For i As Integer = 0 To goldPage.Length - 1
            goldPage(i).Text = boxes(i + 2).Text
        Next
    End Sub

    ''' <summary>
    ''' Shows the fund balances: the safe and cashier boxes and the funds of each warehouse.
    ''' </summary>
    Public Sub Load_Summary()
        Refresh_Accounts()
        B_Refresh_Warehouse_Funds_Click(Nothing, Nothing)
        Load_Warehouse_Funds_Grid()
    End Sub

    ''' <summary>
    ''' Lists the warehouses and their fund columns in DG_WF (after its SELECT column: ID, then the
    ''' warehouse name), for the warehouse funds adjustment page. The money columns are named
    ''' "Account_" plus each currency label, the names its row click reads.
    ''' </summary>
    Public Sub Load_Warehouse_Funds_Grid()
        DG_WF.DataSource = Fill_Table("select ID, Warehouse, Account_USD as [Account_" & Frm_Main.Main_Currency_Label & "], Account_Secondary as [Account_" & Frm_Main.Secondary_Currency_Label & "], Account_Cheques from Setup_Warehouses where delete_flag='0' order by ID")
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        TC_Funds.Controls.Add(TP_Transfers)
        TP_Transfers.Show()
        TC_Funds.Controls.Remove(TP_Summary)
        TC_Funds.SelectTab(TP_Transfers)
    End Sub

    Private Sub B_Back_Click(sender As Object, e As EventArgs) Handles B_Back.Click
        TC_Funds.Controls.Add(TP_Summary)
        TP_Summary.Show()
        TC_Funds.Controls.Remove(TP_Transfers)
        TC_Funds.SelectTab(TP_Summary)
    End Sub

    Private Sub B_Safe_Balance_Adjustment_Click(sender As Object, e As EventArgs) Handles B_Safe_Balance_Adjustment.Click
        TC_Funds.Controls.Add(TP_Adjustment)
        TP_Adjustment.Show()
        TC_Funds.Controls.Remove(TP_Summary)
        TC_Funds.SelectTab(TP_Adjustment)
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        TC_Funds.Controls.Add(TP_Summary)
        TP_Summary.Show()
        TC_Funds.Controls.Remove(TP_Adjustment)
        TC_Funds.SelectTab(TP_Summary)
    End Sub

    ''' <summary>
    ''' The balance boxes are changed by code only, like the 22K, 24K and main ones.
    ''' </summary>
    Private Sub Balance_Boxes_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Safe_Gold_Balance_14K.KeyPress, T_Safe_Gold_Balance_18K.KeyPress, T_Safe_Gold_Balance_21K.KeyPress, T_Safe_Usd_Balance.KeyPress, T_Cashier_Balance_USD.KeyPress
        e.Handled = True
    End Sub

    ''' <summary>
    ''' Amounts take digits, backspace and one decimal point.
    ''' </summary>
    Private Sub Amount_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Transfer_Amount.KeyPress, T_Adjustment_Amount.KeyPress
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 46 Then
            If e.KeyChar = "." AndAlso CType(sender, TextBox).Text.IndexOf(".") > -1 Then e.Handled = True
        Else
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Notes may not hold an apostrophe (character 39).
    ''' </summary>
    Private Sub Notes_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Notes_Transfer.KeyPress, T_Notes_Adjustment.KeyPress
        e.Handled = (Asc(e.KeyChar) = 39)
    End Sub

    ''' <summary>
    ''' The stock type is picked from the list; only backspace gets through.
    ''' </summary>
    Private Sub CB_Stock_Type_KeyPress(sender As Object, e As KeyPressEventArgs) Handles CB_Stock_Type.KeyPress
        e.Handled = (Asc(e.KeyChar) <> 8)
    End Sub
End Class
