' Lists every cheque movement dated in a chosen period in one grid. The search stacks four payment
' tables into one result and binds it straight to DG. Receipts are positive and the three kinds of
' payment are negative. Load only prepares the connection.
Imports System.Data.SqlClient
Imports System.Configuration

''' <summary>
''' Cheques received (RV) and paid (PV, client PV, expense PV) in a period.
''' </summary>
Public Class Frm_Reports_Cheques
    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter

    Private Sub Frm_Reports_Cheques_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        ApplyHoverTranslations(Me)
        con = New SqlConnection
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)
    End Sub

    Private Sub B_Search_Click(sender As Object, e As EventArgs) Handles B_Search.Click
        ' Each branch tags its source in the first column and compares Payment_Type upper-cased,
        ' so 'Cheque' and 'cheque' both count. Outgoing amounts are multiplied by -1, so summing a
        ' currency column nets them: an RV of 500 and a PV of 200 give 300. The ORDER BY sorts the
        ' whole union.
        sql = "select 'RV' as [RV/PV], c.Name, Receipt_Number, Value_Date, Cheque_Number, Bank, Cash_Date, Amount_USD, Amount_LBP, sd.Warehouse
                from Client_Payment_Details sd, Clients c where sd.C_ID=c.ID and sd.Delete_Flag='0' and upper(sd.Payment_Type)='CHEQUE' and sd.Value_Date between @From and @To
                union all select 'PV', s.Name, Receipt_Number, Value_Date, Cheque_Number, Bank, Cash_Date, Amount_USD*(-1), Amount_LBP*(-1), sd.Warehouse
                from Supplier_Payment_Details sd, Suppliers s where sd.S_ID=s.ID and sd.Delete_Flag='0' and upper(sd.Payment_Type)='CHEQUE' and sd.Value_Date between @From and @To
                union all select 'C PV', c.Name, Receipt_Number, Value_Date, Cheque_Number, Bank, Cash_Date, Amount_USD*(-1), Amount_LBP*(-1), sd.Warehouse
                from Client_PV_Details sd, Clients c where sd.C_ID=c.ID and sd.Delete_Flag='0' and upper(sd.Payment_Type)='CHEQUE' and sd.Value_Date between @From and @To
                union all select 'EX PV', o.Name, Receipt_Number, Value_Date, Cheque_Number, Bank, Cash_Date, Amount_USD*(-1), Amount_LBP*(-1), sd.Warehouse
                from Expense_Payment_Details sd, Other_Accounts o where sd.S_ID=o.ID and sd.Delete_Flag='0' and upper(sd.Payment_Type)='CHEQUE' and sd.Value_Date between @From and @To
                order by Value_Date asc"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.Add("@From", SqlDbType.DateTime).Value = DTP_From.Value.Date
        ' From is cut to midnight and To is pushed to 23:59:59, so the BETWEEN covers both chosen
        ' days whole.
        cmd.Parameters.Add("@To", SqlDbType.DateTime).Value = DTP_TO.Value.Date.Add(New TimeSpan(23, 59, 59))
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable
        ' Fill opens the closed connection itself and closes it again afterwards.
        adp.Fill(dt)
        DG.DataSource = dt
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub
End Class
