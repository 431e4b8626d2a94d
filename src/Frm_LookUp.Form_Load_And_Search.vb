' Fills the lookup grid with non-deleted accounts from one of three tables, chosen by Receiver and
' filtered by the search and remarks boxes. Loading the form runs the same search once with empty
' boxes, so every matching account is listed before the user types.
Imports System.Data.SqlClient

Partial Public Class Frm_LookUp
    Inherits System.Windows.Forms.Form

    ' Receivers that pick a supplier or another (expense/employee) account; every other Receiver
    ' picks a client.
    Private Shared ReadOnly Supplier_Receivers As String() = {"Gems PO", "Gold PO", "D PO", "PO Gold", "PO Stones", "PO Others", "PO OTHER DETAILS", "Diamond PO Stone Details", "Diamond PO Stone Details Gold", "Gems Update", "Setting Supplier", "Move From", "Move To", "Inventory Diamond Maintenance Supplier Change", "Tranfer Inventory To Supplier", "Production Gold Details", "Production Other Details", "Production Stone Details"}
    ''' <summary>
    ''' Membership is matched exactly and case-sensitively, so a Receiver spelled any other way
    ''' falls through to clients.
    ''' </summary>
    Private Shared ReadOnly Other_Receivers As String() = {"Other Accounts Adjustment", "Other Account Payment", "Other Account Statement", "Account Expense", "Employee Account", "Other Accounts Profile"}

    Private Sub Frm_LookUp_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        B_Search_Click(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Loads the accounts whose name or mobile contains T_LookUp (and whose remarks contain
    ''' T_Remarks) into DG and ds, in the column order DataGridView1_CellContentClick reads:
    ''' clients, suppliers or other accounts, as Receiver asks.
    ''' </summary>
    Public Sub B_Search_Click(sender As Object, e As EventArgs)
        If con Is Nothing Then
            con = New SqlConnection(System.Configuration.ConfigurationManager.AppSettings.Item(0))
        End If
        ' A Nothing Receiver becomes empty and so selects clients.
        Dim r As String = If(Receiver, "")
        ' Any Receiver beginning with "Supplier" also picks suppliers, and this test runs before
        ' the other-accounts list.
        If r.StartsWith("Supplier") OrElse Supplier_Receivers.Contains(r) Then
            sql = "select ID, Name, Account_Balance, Account_Balance_Gold as [Balance (GOLD)], MOF, Phone, Mobile, Email, Address, Active_Date, Remarks, Production_Loss_Benefit, Default_Currency, C_ID, Manufacturer from Suppliers"
        ElseIf Other_Receivers.Contains(r) Then
            sql = "select ID, Name, Account_Balance, MOF, Phone, Mobile, Email, Address, Active_Date, Remarks, Default_Currency from Other_Accounts"
        Else
            sql = "select ID, Name, Account_Balance, Mobile, Email, Address, Remarks, Fidelity_Discount, Code, Groups, Mobile2, Block_Client, Reference, Bday_Flag, DOB, Ring_Size, Account_Balance_Gold as [995 Balance], Image_File_Name, Image_File_Directory, Country, MOF, Skip_Bill, Instagram, Town, State, PostCode, Wholesaler, Warehouse, Default_Loss_Percentage, Default_Labor_Per_Gram, Account_Balance_Silver, Account_Balance_Silver as [Silver Balance] from Clients"
        End If
        ' All three tables share this clause, so each must have Delete_Flag, Name and Mobile
        ' columns.
        sql &= " where Delete_Flag='0' and (Name like @Filter or Mobile like @Filter)"
        If T_Remarks.Text.Trim <> "" Then sql &= " and Remarks like @Remarks"
        sql &= " order by Name"
        cmd = New SqlCommand(sql, con)
        ' The text is trimmed and wrapped in wildcards, so " 70 " becomes "%70%" and matches any
        ' name or mobile containing 70.
        cmd.Parameters.AddWithValue("@Filter", "%" & T_LookUp.Text.Trim & "%")
        ' This is bound on every search but only referenced when the remarks clause was added.
        cmd.Parameters.AddWithValue("@Remarks", "%" & T_Remarks.Text.Trim & "%")
        adp = New SqlDataAdapter(cmd)
        ds = New DataTable
        ' Fill opens the shared connection if it is closed and returns it to that state
        ' afterwards.
        adp.Fill(ds)
        DG.DataSource = ds
    End Sub
End Class
