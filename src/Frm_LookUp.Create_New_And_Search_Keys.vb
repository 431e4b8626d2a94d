' Acts as a lookup form that, based on the caller-set Receiver string, opens a client,
' other-account or supplier entry form ready for a new record. It also filters keys typed in the
' lookup and remarks boxes and starts a search when Enter is pressed. When the main form's
' scan-only option is "ON", the lookup box only watches for Enter and lets every character
' through; otherwise apostrophes are blocked as well. Receiver must be set before any button is
' used, since every branch reads it.
Partial Public Class Frm_LookUp
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Handler parameters named sender hide this field inside those methods.
    ''' </summary>
    Dim sender As Integer

    ''' <summary>
    ''' Set by the opening form; its exact text, compared case-sensitively, picks which new-account
    ''' form B_Create_New opens.
    ''' </summary>
    Public Receiver As String
    ''' <summary>
    ''' Used here only to compare against a typed character code, where 13 is the Enter key's
    ''' carriage return.
    ''' </summary>
    Private Const WH_KEYBOARD_LL As Integer = 13
    ''' <summary>
    ''' Shared by every instance of the form; the shown code only writes it, in the scan-only
    ''' branch.
    ''' </summary>
    Private Shared manualInput As Boolean

    Private Delegate Function LowLevelKeyboardProc(
    ByVal nCode As Integer, ByVal wParam As IntPtr, ByVal lParam As IntPtr) As IntPtr


    ''' <summary>
    ''' TopMost is cleared first so the opened entry form can appear above this lookup. Any
    ''' exception raised while setting up the target form is caught and discarded, and a Receiver
    ''' matching no branch does nothing.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_Create_New.Click
        TopMost = False
        Try


            ' Only this branch closes the lookup afterwards, and it passes "Order New" straight
            ' through as the client form's Receiver.
            If Receiver = "Order New" Then
                Frm_Accounts_Client_New.Text = "Accounts -> Client -> New"
                Frm_Accounts_Client_New.Receiver = "Order New"
                Frm_Accounts_Client_New.L_Client_ID.Visible = False
                Frm_Accounts_Client_New.B_Update1.Enabled = False
                Frm_Accounts_Client_New.B_Delete1.Enabled = False
                Frm_Accounts_Client_New.B_Save1.Enabled = True
                ' The country box starts at the main form's default client country.
                Frm_Accounts_Client_New.CB_Country.Text = Frm_Main.Default_Client_Country

                Frm_Accounts_Client_New.Show()
                Me.Close()
            ElseIf Receiver = "Customer 360" Or Receiver = "Client Repair" Or Receiver = "Client Remodel" Or Receiver = "Polish Operation New" Or Receiver = "Production Order" Or Receiver = "Production Order New" Or Receiver = "Client Profile" Or Receiver = "Client PMT" Or Receiver = "Operation New" Or Receiver = "Return Diff Client" Or Receiver = "Client Maintenance" Or Receiver = "Client Production" Or Receiver = "Client Buy Gold" Or Receiver = "Production List Template1" Or Receiver = "Sales New" Or Receiver = "Sales Restore" Or Receiver = "Quotation New" Then

                Frm_Accounts_Client_New.Text = "Accounts -> Client -> New"
                Frm_Accounts_Client_New.L_Client_ID.Visible = False
                Frm_Accounts_Client_New.B_Update1.Enabled = False
                Frm_Accounts_Client_New.B_Delete1.Enabled = False
                Frm_Accounts_Client_New.B_Save1.Enabled = True
                ' The client form always gets the generic mode "New", while Source keeps the
                ' actual caller name so the form can tell which screen asked.
                Frm_Accounts_Client_New.Receiver = "New"
                Frm_Accounts_Client_New.Source = Receiver
                Frm_Accounts_Client_New.CB_Country.Text = Frm_Main.Default_Client_Country
                Frm_Accounts_Client_New.Show()
            ElseIf Receiver = "Account Expense" Then
                ' "Account Expense" and "Employee Account" set up Frm_Accounts_Other_New in
                ' exactly the same way.
                Frm_Accounts_Other_New.Text = "Accounts -> Client -> New"
                Frm_Accounts_Other_New.L_Supplier_ID.Visible = False
                Frm_Accounts_Other_New.B_Update.Enabled = False
                Frm_Accounts_Other_New.B_Delete.Enabled = False
                Frm_Accounts_Other_New.B_Save.Enabled = True
                Frm_Accounts_Other_New.Receiver = "New"
                Frm_Accounts_Other_New.Show()

            ElseIf Receiver = "Employee Account" Then
                Frm_Accounts_Other_New.Text = "Accounts -> Client -> New"
                Frm_Accounts_Other_New.L_Supplier_ID.Visible = False
                Frm_Accounts_Other_New.B_Update.Enabled = False
                Frm_Accounts_Other_New.B_Delete.Enabled = False
                Frm_Accounts_Other_New.B_Save.Enabled = True
                Frm_Accounts_Other_New.Receiver = "New"
                Frm_Accounts_Other_New.Show()

            ElseIf Receiver = "PO Gold" Or Receiver = "PO Stones" Or Receiver = "PO Others" Or Receiver = "Gems PO" Or Receiver = "Stone PO" Or Receiver = "Diamond PO Stone Details" Or Receiver = "D PO" Or Receiver = "Gold Diamond Item" Or Receiver = "Gold PO" Or Receiver = "SUPPLIER PROFILE" Or Receiver = "Supplier Repair" Or Receiver = "Supplier Repair Change" Or Receiver = "Supplier Production" Or Receiver = "SUPPLIER ST" Or Receiver = "SUPPLIER PO" Or Receiver = "SUPPLIER PMT" Or Receiver = "SUPPLIER EXPENSE" Or Receiver = "SUPPLIER STATEMENT" Or Receiver = "Supplier Stock Gold" Or Receiver = "Supplier Expense" Or Receiver = "SO Gold" Or Receiver = "SO MD" Or Receiver = "SO OD" Or Receiver = "SO CS" Or Receiver = "SO Setting" Or Receiver = "SO Polish" Or Receiver = "SO Packaging" Or Receiver = "SO Other1" Or Receiver = "SO Other2" Or Receiver = "SO Other3" Then

                Frm_Accounts_Supplier_New.Text = "Accounts -> Supplier -> New"
                ' Unlike the client branch, the supplier form receives the caller's Receiver value
                ' unchanged.
                Frm_Accounts_Supplier_New.Receiver = Receiver
                Frm_Accounts_Supplier_New.L_Supplier_ID.Visible = False
                Frm_Accounts_Supplier_New.B_Update.Enabled = False
                Frm_Accounts_Supplier_New.B_Delete.Enabled = False
                Frm_Accounts_Supplier_New.B_Save.Enabled = True
                Frm_Accounts_Supplier_New.Show()
            End If

        Catch
        End Try

    End Sub

    Private Sub T_LookUp_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_LookUp.TextChanged

    End Sub

    Private Sub Button1_Click_1(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    Private Sub T_Remarks_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles T_Remarks.KeyPress
        ' Code 39 is the apostrophe; marking it handled stops it from reaching the text box.
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If

        ' Enter (13) runs the same search as the search button, with no sender or event arguments.
        If Asc(e.KeyChar) = WH_KEYBOARD_LL Then
            B_Search_Click(Nothing, Nothing)
        End If

        ' Runs on every key press in the remarks box, so the form stops staying on top once typing
        ' starts.
        TopMost = False

    End Sub

    Private Sub T_LookUp_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_LookUp.KeyPress

        ' Trim removes padding, but the match is case-sensitive, so only the exact text "ON" turns
        ' on scan-only mode.
        If Frm_Main.OP_Accounts_Scan_Only.Trim = "ON" Then


            ' In scan-only mode only Enter is acted on, and apostrophes are not filtered.
            If (e.KeyChar = Microsoft.VisualBasic.ChrW(13)) Then

                B_Search_Click(Nothing, Nothing)
            End If

            'Disable result if user does manual input and allow only reading from device
            manualInput = False

        Else

            If Asc(e.KeyChar) = 39 Then
                e.Handled = True
            Else
                e.Handled = False
            End If

            If Asc(e.KeyChar) = WH_KEYBOARD_LL Then
                B_Search_Click(Nothing, Nothing)
            End If
        End If

    End Sub
End Class
