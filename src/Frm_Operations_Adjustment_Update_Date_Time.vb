' Lets the user set the Windows clock to a typed date and time, or resynchronize it with the time
' service. On load, the form is localized and the text box is prefilled with the current local
' time in a sortable format. Each action button first asks for Yes/No confirmation. Setting the
' clock goes through ChangeSystemTime, which converts the local value to UTC and passes it to the
' Win32 SetSystemTime through the SYSTEMTIME structure. Resetting runs w32tm /resync in a hidden
' command shell and reports the result by exit code.
Imports System.Runtime.InteropServices
Public Class Frm_Operations_Adjustment_Update_Date_Time
    Private Sub Frm_Operations_Adjustment_Update_Date_Time_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Call Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)
        Call ControlCustomizer.LayoutConfigFromMain(Me)
        Call Cls_Other_Functions.ApplyHoverTranslations(Me)
        ' The "yyyy-MM-dd HH:mm:ss" format is one that DateTime.TryParse in ChangeTime_Click reads
        ' back, so submitting the prefilled value unchanged parses successfully.
        T_Change_Date.Text = Date.Now.ToString("yyyy-MM-dd HH:mm:ss")
    End Sub

    <DllImport("kernel32.dll", SetLastError:=True)>
    Public Shared Function SetSystemTime(ByRef sysTime As SYSTEMTIME) As Boolean
    End Function

    ''' <summary>
    ''' Sequential layout keeps the eight UShort fields in the order the native SYSTEMTIME expects,
    ''' so reordering them would misplace the values.
    ''' </summary>
    <StructLayout(LayoutKind.Sequential)>
    Public Structure SYSTEMTIME
        Public Year As UShort
        Public Month As UShort
        Public DayOfWeek As UShort
        Public Day As UShort
        Public Hour As UShort
        Public Minute As UShort
        Public Second As UShort
        Public Milliseconds As UShort
    End Structure

    Public Sub ChangeSystemTime(userDateTime As DateTime)
        ' SetSystemTime takes UTC, so the local input is converted first; for example, 14:00 local
        ' at UTC+2 becomes 12:00.
        Dim utcTime As DateTime = userDateTime.ToUniversalTime()
        Dim st As SYSTEMTIME = New SYSTEMTIME With {
            .Year = CUShort(utcTime.Year),
            .Month = CUShort(utcTime.Month),
            .Day = CUShort(utcTime.Day),
            .Hour = CUShort(utcTime.Hour),
            .Minute = CUShort(utcTime.Minute),
            .Second = CUShort(utcTime.Second),
            .Milliseconds = 0
        }

        ' A False return means the native call failed, and the message assumes missing privilege
        ' is the cause.
        If Not SetSystemTime(st) Then
            MessageBox.Show("Failed to set system time. Make sure the application is running as Administrator.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            MessageBox.Show("System time successfully updated!", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    Public Sub ResetSystemTime()
        Try
            Using proc As New Process()
            proc.StartInfo.FileName = "cmd.exe"
            proc.StartInfo.Arguments = "/C w32tm /resync"
            proc.StartInfo.CreateNoWindow = True
            proc.StartInfo.UseShellExecute = False
            proc.StartInfo.RedirectStandardOutput = True
            proc.StartInfo.RedirectStandardError = True
            proc.Start()

            proc.WaitForExit()

            Dim output As String = proc.StandardOutput.ReadToEnd()
            Dim errorOutput As String = proc.StandardError.ReadToEnd()

            ' Only exit code 0 counts as success.
            If proc.ExitCode = 0 Then
                Cls_Other_Functions.LocalizedMsgBox("System time successfully reset to the default time!", MsgBoxStyle.Information, "")
            Else
                Cls_Other_Functions.LocalizedMsgBox("Failed to reset system time.", MsgBoxStyle.Information, "")
            End If
            End Using

        Catch
        End Try
    End Sub

    Private Sub ChangeTime_Click(sender As Object, e As EventArgs) Handles B_Change_Date.Click
        ' Read as MsgBoxStyle, 276 is YesNo (4) + Critical (16) + DefaultButton2 (256), so No is
        ' the default button and only vbYes proceeds.
        Dim modalResult = Cls_Other_Functions.LocalizedMsgBox("⚠️ IMPORTANT DISCLAIMER ⚠️
You are about to perform a critical action.
BrimeLia is not responsible for any issues that may arise from this change.

Please ensure that your computer's date and time settings have been updated accurately to match the specified date.

Are you certain you want to proceed?", 276, "Confirm !")
        If modalResult = vbYes Then
            Dim newDateTime As DateTime
            ' Text that does not parse shows a message and leaves the clock unchanged.
            If DateTime.TryParse(T_Change_Date.Text, newDateTime) Then
                Call ChangeSystemTime(newDateTime)
            Else
                Cls_Other_Functions.LocalizedMsgBox("Please enter a valid date and time.", MsgBoxStyle.Information, "")
            End If
        End If
    End Sub

    Private Sub ResetTime_Click(sender As Object, e As EventArgs) Handles B_Reset_Date.Click
        Dim modalResult = Cls_Other_Functions.LocalizedMsgBox("⚠️ IMPORTANT DISCLAIMER ⚠️
You are about to perform a critical action.
BrimeLia is not responsible for any issues that may arise from this change.

Please ensure that your computer's date and time settings have been updated accurately to match the specified date.

Are you certain you want to proceed?", 276, "Confirm !")
        If modalResult = vbYes Then
            ResetSystemTime()
        End If
    End Sub

    Private Sub B_Cancel_Click(sender As Object, e As EventArgs) Handles B_Cancel.Click
        Me.Close()
    End Sub

End Class
