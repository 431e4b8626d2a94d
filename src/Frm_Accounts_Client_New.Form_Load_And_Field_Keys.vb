' Sets up the new-client form. On load it translates the layout, builds the connection from the
' first appSettings entry, shows or hides features according to Frm_Main switches and the Receiver
' value, and fills the group, country and anniversary-type lists from setup tables. Each lookup
' reuses the class-level con, sql, cmd and adp fields and stages its rows in the DG grid before
' copying the first column into a combo box. Most text fields refuse the apostrophe, the mobile
' field takes only digits and backspace, and the discount field caps its value at 100. Choosing a
' group pulls that group's discount and ticks the fidelity box, which in turn shows the discount
' controls.
Imports System.Configuration
Imports System.Data.SqlClient
Partial Public Class Frm_Accounts_Client_New
    Inherits System.Windows.Forms.Form

    Private Sub T_ID_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles T_ID.KeyPress
        ' Every key is marked handled, so nothing can be typed into the ID box and its text can
        ' only be set from code.
        e.Handled = True
    End Sub

    Private Sub T_FName_KeyPress1(sender As Object, e As KeyPressEventArgs) Handles T_Name.KeyPress

    End Sub
    Private Sub T_LName_KeyPress1(sender As Object, e As System.Windows.Forms.KeyPressEventArgs)
        ' Character code 39 is the apostrophe, which is dropped while every other key passes
        ' through.
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If
    End Sub

    Private Sub T_EMAIL_KeyPress1(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles T_EMAIL.KeyPress
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If
    End Sub

    Private Sub T_Address_KeyPress1(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles T_Address.KeyPress
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If
    End Sub

    Private Sub T_Mobile_KeyPress1(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles T_Mobile.KeyPress
        ' Code 8 is backspace, so deleting still works while only digit characters can be entered.
        If Char.IsNumber(e.KeyChar) = True Or Asc(e.KeyChar) = 8 Then
            e.Handled = False
        Else
            e.Handled = True
        End If
    End Sub


    Private Sub Frm_Accounts_Client_New_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)

        ' Apply translations to controls with hover functionality
        ApplyHoverTranslations(Me)

        con = New SqlConnection
        ' con must be assigned here, before any of the queries below or the group handler run, and
        ' it takes whatever connection string comes first in the appSettings section.
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)

        ' The online access button appears for one business name only.
        If Frm_Main.Business_Name = "Harbor Gems" Then
            B_Online_Access.Visible = True
        Else
            B_Online_Access.Visible = False
        End If

        Frm_LookUp.TopMost = False

        ' For one business name the form drops out of the topmost layer; for every other name it
        ' is simply brought to the front.
        If Frm_Main.Business_Name = "Silverline Gold" Then
            Me.TopMost = False
        Else
            Me.BringToFront()
        End If

        If Source <> "" Then
            B_Back.Visible = True
        End If


        If Frm_Main.Simplified_Client_View = "1" Then
            P_Camera_Finger.Visible = False
            P_Uploads.Visible = False
        End If

        If Frm_Main.WholeSale_Pricing.Trim = "1" Then
            CB_Wholesaler.Visible = True
        Else
            CB_Wholesaler.Visible = False
        End If

        sql = " select Groups FROM Setup_Group where delete_Flag='0' order by Groups asc "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()
        DG.DataSource = dt
        ' The loop stops when x equals DG.Rows.Count - 1, so with four grid rows the items at
        ' indexes 0, 1 and 2 are added. With one row or none the loop runs past the end, and the
        ' empty Catch swallows that error just as it does any other, leaving the list as filled so
        ' far.
        Try
            Dim x = 0
            Do
                CB_Group.Items.Add(DG.Item(0, x).Value.ToString())
                x += 1
            Loop Until x = DG.Rows.Count - 1
        Catch

        End Try

        ' Countries load the same way, replacing DG's previous data source.
        sql = " select Country FROM Setup_Country_Map where delete_Flag='0' order by Country asc "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim dtc As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dtc)
        con.Close()
        DG.DataSource = dtc
        Try
            Dim x = 0
            Do
                CB_Country.Items.Add(DG.Item(0, x).Value.ToString())
                x = x + 1
            Loop Until x = DG.Rows.Count - 1
        Catch

        End Try

        ' Anniversary types follow the same query, stage and copy pattern.
        sql = " select Type FROM Setup_Anniversary_Type where delete_Flag='0' order by Type asc "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim dt_Type As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt_Type)
        con.Close()
        DG.DataSource = dt_Type
        Try
            Dim x = 0
            Do
                CB_Type.Items.Add(DG.Item(0, x).Value.ToString())
                x = x + 1
            Loop Until x = DG.Rows.Count - 1
        Catch

        End Try

        If Frm_Main.Skip_Bill.ToString = "1" Then
            CB_Skip_Bill.Visible = True
        Else
            CB_Skip_Bill.Visible = False
        End If

        If Frm_Main.Gen_Update_Warehouse = "OFF" Or Frm_Main.Dynamic_Warehouse <> 1 Then
            CB_Warehouse.Enabled = False
        Else
            CB_Warehouse.Enabled = True
        End If

        ' For these three receivers the save button is hidden. The warehouse text is kept in temp1
        ' and put back after the DataSource is bound, because binding resets the shown text. All
        ' other callers get the user's default warehouse instead.
        If Receiver = "Sales New" Or Receiver = "Production List Template1" Or Receiver = "Client Profile" Then
            B_Save1.Visible = False
            Dim temp1 As String = CB_Warehouse.Text
            CB_Warehouse.DataSource = Frm_Main.ds_User_Warehouses
            CB_Warehouse.DisplayMember = Frm_Main.ds_User_Warehouses.Columns("Warehouse").ToString
            CB_Warehouse.Text = temp1
        Else
            CB_Warehouse.Items.Clear()
            CB_Warehouse.DataSource = Frm_Main.ds_User_Warehouses
            CB_Warehouse.DisplayMember = Frm_Main.ds_User_Warehouses.Columns("Warehouse").ToString
            CB_Warehouse.Text = Frm_Main.Default_Warehouse.ToString
        End If

        ' Because this check runs after the earlier one, it alone decides whether the warehouse
        ' box ends up enabled.
        If Frm_Main.Gen_Update_Warehouse = "OFF" Then
            CB_Warehouse.Enabled = False
        Else
            CB_Warehouse.Enabled = True
        End If

        Dim Adjustment_Flag1 = Frm_Main.Gen_Adjustment_Flag.Trim

        Load_User_Attachments()

        ' The secondary-info panel always shows for Client Profile, and for Sales New only when
        ' the matching Frm_Main switch is "1".
        If Receiver = "Client Profile" Or (Receiver = "Sales New" And Frm_Main.Client_Secondary_List = "1") Then
            Panel1.Visible = True
            Load_Grid_Secondary_Client_Info()
        Else
            Panel1.Visible = False
        End If

        ' The anniversary panel follows the same rule, using its own switch.
        If Receiver = "Client Profile" Or (Receiver = "Sales New" And Frm_Main.Client_Anniversary_List = "1") Then
            Panel2.Visible = True
            Load_Grid_Client_Anniversary_List()
        Else
            Panel2.Visible = False
        End If

        ' A visible, enabled delete button is hidden unless the adjustment flag is ON.
        If B_Delete1.Visible = True And B_Delete1.Enabled = True And Frm_Main.Gen_Adjustment_Flag.Trim <> "ON" Then
            B_Delete1.Visible = False
        End If

    End Sub

    Private Sub T_Remarks_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles T_Remarks.KeyPress
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If
    End Sub

    Private Sub T_Discount_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Discount.KeyPress
        ' Backspace leaves Handled at its default of False, so it passes.
        If e.KeyChar = ChrW(Keys.Back) Then
        ElseIf (Char.IsNumber(e.KeyChar)) Then
            ' The key is tested by appending it to the end of the current text, whatever the caret
            ' position. With "10" typed, "0" gives 100 and is kept; with "15" it gives 150 and is
            ' rejected.
            If CDbl(T_Discount.Text & e.KeyChar.ToString) <= 100 Then
                e.Handled = False
            Else
                e.Handled = True
            End If
        Else
            e.Handled = True
        End If

    End Sub

    ''' <summary>
    ''' The discount label and box are shown on any change of the check, whether it becomes checked
    ''' or unchecked.
    ''' </summary>
    Private Sub CB_Fidelity_CheckedChanged(sender As Object, e As EventArgs) Handles CB_Fidelity.CheckedChanged
        L_Discount.Visible = True
        T_Discount.Visible = True
    End Sub

    Private Sub CB_Group_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles CB_Group.KeyPress
        ' Only backspace gets through, so a group can be picked from the list but not typed.
        If e.KeyChar = ChrW(Keys.Back) Then
            e.Handled = False
        Else
            e.Handled = True
        End If
    End Sub

    Private Sub CB_Group_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CB_Group.SelectedIndexChanged
        Try
            ' The group name is passed as a parameter, and deleted groups never match.
            sql = "select discount from setup_group where groups = @groups and delete_flag='0' "
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@groups", Me.CB_Group.Text)
            adp = New SqlDataAdapter(cmd)
            Dim dt5 As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt5)
            con.Close()
            DG.DataSource = dt5

            ' The first row's discount is copied and the fidelity box is ticked. If the box was
            ' unchecked, this fires its CheckedChanged handler, which shows the discount fields.
            Me.T_Discount.Text = DG.Item(0, 0).Value.ToString
            CB_Fidelity.Checked = True
        Catch
            ' On any failure the connection is closed if it is still open, so later queries can
            ' open it again, and the discount is cleared.
            If con.State = ConnectionState.Open Then con.Close()
            T_Discount.Clear()
        End Try
    End Sub

    Private Sub T_Mobile_2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles T_MOF.KeyPress
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs)
        Me.Close()
    End Sub

    Private Sub CB_Title_KeyPress(sender As Object, e As KeyPressEventArgs)
        If e.KeyChar = ChrW(Keys.Back) Then
            e.Handled = False
        Else
            e.Handled = True
        End If
    End Sub

    Private Sub T_Reference_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles T_Reference.KeyPress
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If
    End Sub

    Private Sub T_Ring_Size_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles T_Ring_Size.KeyPress
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If
    End Sub

End Class
