Imports System.Data.SqlClient
Imports System.Drawing.Text

Imports Microsoft
Imports Microsoft.Win32

Partial Public Class Frm_Admin_Tool_Control
    Inherits System.Windows.Forms.Form

    Private Function RunProcessWithOutput(ByVal filename As String, ByVal arguments As String) As String
        Dim startInfo As New ProcessStartInfo(filename) With {
        .Arguments = arguments,
        .CreateNoWindow = True,
        .UseShellExecute = False,
        .RedirectStandardOutput = True,
        .RedirectStandardError = True,
        .Verb = "runas"
    }

        Using proc = Process.Start(startInfo)
            proc.BeginErrorReadLine()
            ' All of standard output is read before WaitForExit; waiting first can hang once the
            ' child fills the output pipe and blocks on writing.
            Dim output = proc.StandardOutput.ReadToEnd()
            proc.WaitForExit()
            Return output
        End Using
    End Function

    Private Sub SetAppIcon()
        Me.Icon = New Icon(SystemIcons.Shield, 40, 40)
    End Sub


    ''' <summary>
    ''' Each toggle handler follows one pattern: write the new flag to VELTENIX_Config, mirror it in
    ''' Frm_Main, then confirm to the user.
    ''' </summary>
    Private Sub TG_Website_Sell_To_Source_Warehouse_Click(sender As Object, e As EventArgs) Handles TG_Website_Sell_To_Source_Warehouse.Click

        Dim Flag = ""
        ' An unchecked toggle at click time is stored as enabled ('1'), and a checked one as
        ' disabled ('0').
        If TG_Website_Sell_To_Source_Warehouse.Checked = False Then
            ' With no WHERE clause, every row of VELTENIX_Config gets the value, so the setting applies
            ' store-wide.
            sql = "Update VELTENIX_Config Set Website_Sell_To_Source_Warehouse='1'  "
            Flag = "Enabled"
            ' Frm_Main holds the flag as the same "1" or "0" string as the column, so code reading
            ' Frm_Main sees the change without re-reading the table.
            Frm_Main.Website_Sell_To_Source_Warehouse = "1"
        Else
            sql = "Update VELTENIX_Config Set Website_Sell_To_Source_Warehouse='0'  "
            Flag = "Disabled"
            Frm_Main.Website_Sell_To_Source_Warehouse = "0"
        End If
        ' The connection is open only around this single update and is closed straight after.
        cmd = New SqlCommand(sql, con)
        With con
            .Open()
            Try
                cmd.ExecuteNonQuery()
            Finally
                .Close()
            End Try
        End With
        LocalizedMsgBox("Updated Successfully!")
    End Sub

    Private Sub TG_Color_Size_Quotation_Click(sender As Object, e As EventArgs) Handles TG_Color_Size_Quotation.Click
        Dim Flag = ""
        If TG_Color_Size_Quotation.Checked = False Then
            sql = "Update VELTENIX_Config Set Color_Size_Quotation='1'  "
            Flag = "Enabled"
            Frm_Main.Color_Size_Quotation = "1"
        Else
            sql = "Update VELTENIX_Config Set Color_Size_Quotation='0'  "
            Flag = "Disabled"
            Frm_Main.Color_Size_Quotation = "0"
        End If
        cmd = New SqlCommand(sql, con)
        With con
            .Open()
            Try
                cmd.ExecuteNonQuery()
            Finally
                .Close()
            End Try
        End With
        LocalizedMsgBox("Updated Successfully!")
    End Sub

    Private Sub TG_Client_Secondary_List_Click(sender As Object, e As EventArgs) Handles TG_Client_Secondary_List.Click
        Dim Flag = ""
        If TG_Client_Secondary_List.Checked = False Then
            sql = "Update VELTENIX_Config Set Client_Secondary_List='1'  "
            Flag = "Enabled"
            Frm_Main.Client_Secondary_List = "1"
        Else
            sql = "Update VELTENIX_Config Set Client_Secondary_List='0'  "
            Flag = "Disabled"
            Frm_Main.Client_Secondary_List = "0"
        End If
        cmd = New SqlCommand(sql, con)
        With con
            .Open()
            Try
                cmd.ExecuteNonQuery()
            Finally
                .Close()
            End Try
        End With
        LocalizedMsgBox("Updated Successfully!")
    End Sub

    Private Sub TG_Client_Anniversary_List_Click(sender As Object, e As EventArgs) Handles TG_Client_Anniversary_List.Click
        Dim Flag = ""
        If TG_Client_Anniversary_List.Checked = False Then
            sql = "Update VELTENIX_Config Set Client_Anniversary_List='1'  "
            Flag = "Enabled"
            Frm_Main.Client_Anniversary_List = "1"
        Else
            sql = "Update VELTENIX_Config Set Client_Anniversary_List='0'  "
            Flag = "Disabled"
            Frm_Main.Client_Anniversary_List = "0"
        End If
        cmd = New SqlCommand(sql, con)
        With con
            .Open()
            Try
                cmd.ExecuteNonQuery()
            Finally
                .Close()
            End Try
        End With
        LocalizedMsgBox("Updated Successfully!")
    End Sub
End Class
