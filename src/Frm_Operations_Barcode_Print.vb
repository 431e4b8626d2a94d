' Prints one barcode tag from six text boxes. On click, it empties the Z_Barcode table, inserts
' one row holding the six lines, and then sends the job to the print route named by
' Frm_Main.Barcode_Print_From. The connection is built on load and shared by both commands, so
' load must run before any click.
Imports System.Data.SqlClient
Imports System.Configuration
Public Class Frm_Operations_Barcode_Print
    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter
    Private Sub Frm_Operations_Barcode_Print_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        Cls_Other_Functions.ApplyHoverTranslations(Me)
        con = New SqlConnection
        ' The connection string is read by index from the first appSettings entry, so the order of
        ' entries in the config file matters.
        con.ConnectionString = ConfigurationManager.AppSettings.Get((0))
    End Sub

    Private Sub B_Print_Barcode_Click(sender As Object, e As EventArgs) Handles B_Print_Barcode.Click
        Try
            ' Clearing first leaves the table holding only the row inserted next.
            sql = "Delete  Z_Barcode"
            cmd = New SqlCommand(sql, con)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()


            sql = "insert into Z_Barcode (Line1,Line2,Line3,Line4,Line5,Line6) values (@Line1,@Line2,@Line3,@Line4,@Line5,@Line6)"

            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Line1", T_Line1.Text)
            cmd.Parameters.AddWithValue("@Line2", T_Line2.Text)
            cmd.Parameters.AddWithValue("@Line3", T_Line3.Text)
            cmd.Parameters.AddWithValue("@Line4", T_Line4.Text)
            cmd.Parameters.AddWithValue("@Line5", T_Line5.Text)
            cmd.Parameters.AddWithValue("@Line6", T_Line6.Text)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
        Finally
            ' This closes the connection if either command throws, but the exception still
            ' propagates and skips printing.
            con.Close()
        End Try

        ' Any other value leaves the row written but prints nothing.
        If Frm_Main.Barcode_Print_From = "Bartender" Then
            PrintJobStatusMonitor.Receiver = "Single Tag"
            PrintJobStatusMonitor.Show()
            PrintJobStatusMonitor.Hide()
        ElseIf Frm_Main.Barcode_Print_From = "External" Then
            ' Launch failures are reported to the user.
            Try
                Process.Start(Frm_Main.Print_External_Location)
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            End Try
        ElseIf Frm_Main.Barcode_Print_From = "VELTENIX" Then
            ' This route prints straight from the text boxes rather than from Z_Barcode, and it
            ' passes T_Line1 again as the seventh argument.
            Cls_Print_PRN_File.Print_PRN(T_Line1.Text, T_Line2.Text, T_Line3.Text, T_Line4.Text, T_Line5.Text, T_Line6.Text, T_Line1.Text, "")
        End If

    End Sub

End Class
