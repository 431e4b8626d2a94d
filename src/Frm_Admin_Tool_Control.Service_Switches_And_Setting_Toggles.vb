Imports System.Data.SqlClient

Partial Public Class Frm_Admin_Tool_Control
    Inherits Form

    ''' <summary>
    ''' Shows the state of the SQL Browser, firewall and antivirus services and whether Everyone may
    ''' write to the program folder; "Unknown" where the state cannot be read.
    ''' </summary>
    Private Sub UpdateStatuses()
        BP_SqlBrowser.Text = "SQL Browser: " & Service_Status("SQLBrowser")
        BP_Firewall.Text = "Firewall: " & Service_Status("MpsSvc")
        BP_Antivirus.Text = "Antivirus: " & Service_Status("WinDefend")
        Dim p As String = "Unknown"
        Try
            p = "Missing"
            For Each r As Security.AccessControl.FileSystemAccessRule In IO.Directory.GetAccessControl(Application.StartupPath).GetAccessRules(True, True, GetType(Security.Principal.SecurityIdentifier))
                If r.IdentityReference.Value = "S-1-1-0" AndAlso r.AccessControlType = Security.AccessControl.AccessControlType.Allow Then p = "OK"
            Next
        Catch
            p = "Unknown"
        End Try
        BP_EveryonePermissions.Text = "Everyone Permissions: " & p
    End Sub

    Private Function Service_Status(Name As String) As String
        Try
            Using sc As New ServiceProcess.ServiceController(Name)
                Return sc.Status.ToString
            End Using
        Catch
            Return "Unknown"
        End Try
    End Function

    ''' <summary>
    ''' Starts the service when it is stopped and stops it when it runs, then shows the new states.
    ''' </summary>
    Private Sub Switch_Service(Name As String)
        Try
            Using sc As New ServiceProcess.ServiceController(Name)
                If sc.Status = ServiceProcess.ServiceControllerStatus.Running Then sc.Stop() Else sc.Start()
            End Using
        Catch ex As Exception
            Cls_Other_Functions.LocalizedMsgBox(ex.Message)
        End Try
        UpdateStatuses()
    End Sub

    Private Sub BP_SqlBrowser_Click(sender As Object, e As EventArgs) Handles BP_SqlBrowser.Click
        Switch_Service("SQLBrowser")
    End Sub

    Private Sub BP_Firewall_Click(sender As Object, e As EventArgs) Handles BP_Firewall.Click
        Switch_Service("MpsSvc")
    End Sub

    Private Sub BP_Antivirus_Click(sender As Object, e As EventArgs) Handles BP_Antivirus.Click
        Switch_Service("WinDefend")
    End Sub

    ''' <summary>
    ''' Gives Everyone full control of the program folder, then shows the new states.
    ''' </summary>
    Private Sub BP_EveryonePermissions_Click(sender As Object, e As EventArgs) Handles BP_EveryonePermissions.Click
        Try
            Dim ds As Security.AccessControl.DirectorySecurity = IO.Directory.GetAccessControl(Application.StartupPath)
            ds.AddAccessRule(New Security.AccessControl.FileSystemAccessRule(New Security.Principal.SecurityIdentifier(Security.Principal.WellKnownSidType.WorldSid, Nothing), Security.AccessControl.FileSystemRights.FullControl, Security.AccessControl.InheritanceFlags.ContainerInherit Or Security.AccessControl.InheritanceFlags.ObjectInherit, Security.AccessControl.PropagationFlags.None, Security.AccessControl.AccessControlType.Allow))
            IO.Directory.SetAccessControl(Application.StartupPath, ds)
        Catch ex As Exception
            Cls_Other_Functions.LocalizedMsgBox(ex.Message)
        End Try
        UpdateStatuses()
    End Sub

    ''' <summary>
    ''' Table, column and Frm_Main field that hold the setting of each of these switches.
    ''' </summary>
    Private Function Toggle_Setting(t As Toggle) As String()
        Select Case t.Name
            Case "TG_Gems_Sales_Grid_View" : Return {"VELTENIX_App_Config", "Gems_Sales_Grid_View", "Gems_Sales_Grid_View"}
            Case "TG_Loyalty_Points" : Return {"VELTENIX_App_Config", "Loyalty_Points", "Loyalty_Points"}
            Case "TG_ProdMod2Convert995" : Return {"VELTENIX_Config", "Prod_Module2_Convert_995", "Prod_Module2_Convert_995"}
            Case Else
                Dim n As String = t.Name.Substring(3)
                Return {"VELTENIX_Config", n, n}
        End Select
    End Function

    ''' <summary>
    ''' The click arrives before the switch flips, so an unchecked switch is being turned on. The
    ''' setting is saved and copied into Frm_Main for this session.
    ''' </summary>
    Private Sub Setting_Toggle_Click(sender As Object, e As EventArgs) Handles TG_Add_Warehouse_On_Common_Forms.Click, TG_Dashboard_Default_Warehouse_Auto.Click, TG_Gems_Sales_Grid_View.Click, TG_Inventory_Validation_Skip_Scanned_Item.Click, TG_Invoice_Year_Prefix.Click, TG_Item_Group_Mandatory.Click, TG_Loyalty_Points.Click, TG_Print_RV_A4.Click, TG_ProdMod2Convert995.Click, TG_Schedule_Sales_Message.Click, TG_Whatsapp_Invoice.Click, TG_Whatsapp_Invoice_Automatic.Click
        Dim t As Toggle = CType(sender, Toggle)
        Dim s As String() = Toggle_Setting(t)
        Dim Value As String = If(t.Checked, "0", "1")
        sql = "Update " & s(0) & " Set " & s(1) & "=@Value"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Value", Value)
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        CallByName(Frm_Main, s(2), CallType.Let, Value)
        Cls_Other_Functions.LocalizedMsgBox(s(1).Replace("_", " ") & If(Value = "1", " Enabled !", " Disabled !"))
    End Sub

    ''' <summary>
    ''' Shows the saved setting of the switch.
    ''' </summary>
    Private Sub Setting_Toggle_Load(sender As Object, e As EventArgs) Handles TG_Dashboard_Default_Warehouse_Auto.Load, TG_Invoice_Year_Prefix.Load, TG_Print_RV_A4.Load, TG_Schedule_Sales_Message.Load, TG_Whatsapp_Invoice.Load, TG_Whatsapp_Invoice_Automatic.Load
        Dim t As Toggle = CType(sender, Toggle)
        t.Checked = (CStr(CallByName(Frm_Main, Toggle_Setting(t)(2), CallType.Get)).Trim = "1")
    End Sub

    ''' <summary>
    ''' Saves the value of a text box into the given VELTENIX_App_Config or VELTENIX_Config column
    ''' and into the Frm_Main field of the same name.
    ''' </summary>
    Private Sub Save_Setting_Value(Table As String, Column As String, Box As TextBox)
        If Box.Text = "" OrElse Not IsNumeric(Box.Text) Then
            Cls_Other_Functions.LocalizedMsgBox("Invalid Value Given !")
            Exit Sub
        End If
        sql = "Update " & Table & " Set " & Column & "=@Value"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Value", Box.Text)
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        CallByName(Frm_Main, Column, CallType.Let, Box.Text)
        Cls_Other_Functions.LocalizedMsgBox(Column.Replace("_", " ") & " Updated !")
    End Sub

    Private Sub B_Gold_Ounce_Buying_Downlift_Click(sender As Object, e As EventArgs) Handles B_Gold_Ounce_Buying_Downlift.Click
        Save_Setting_Value("VELTENIX_App_Config", "Gold_Ounce_Buying_Downlift", T_Gold_Ounce_Buying_Downlift)
    End Sub

    Private Sub B_Gold_Ounce_Downlift_Click(sender As Object, e As EventArgs) Handles B_Gold_Ounce_Downlift.Click
        Save_Setting_Value("VELTENIX_App_Config", "Gold_Ounce_Downlift", T_Gold_Ounce_Downlift)
    End Sub

    Private Sub B_Gold_Ounce_Selling_Uplift_Click(sender As Object, e As EventArgs) Handles B_Gold_Ounce_Selling_Uplift.Click
        Save_Setting_Value("VELTENIX_App_Config", "Gold_Ounce_Selling_Uplift", T_Gold_Ounce_Selling_Uplift)
    End Sub

    Private Sub B_Schedule_Sales_Message_Days_Click(sender As Object, e As EventArgs) Handles B_Schedule_Sales_Message_Days.Click
        Save_Setting_Value("VELTENIX_Config", "Schedule_Sales_Message_Days", T_Schedule_Sales_Message_Days)
    End Sub

    Private Sub T_Search_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Search.KeyPress
        If e.KeyChar = ChrW(Keys.Enter) Then
            e.Handled = True
            B_Search_Click(Nothing, Nothing)
        End If
    End Sub
End Class
