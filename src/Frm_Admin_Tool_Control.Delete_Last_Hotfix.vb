' Deletes the newest hotfix record by reading DB_Version sorted by HF_ID descending, deleting the
' first row by its ID, and reporting that row's HF_ID. It reuses the form's sql, cmd, adp and con
' fields, opening and closing con around each query.
Imports RestSharp
Imports System.Net.Mail
Imports BCrypt.Net
Imports Microsoft.Web.WebView2.Core
Imports System.Data.SqlClient

Partial Public Class Frm_Admin_Tool_Control
    Inherits System.Windows.Forms.Form

    Private Sub B_View_Click(sender As Object, e As EventArgs) Handles B_View.Click
        Try


            ' Descending order puts the highest HF_ID in row 0, which the delete and message use.
            sql = "Select ID,HF_ID FROM     DB_Version
ORDER BY HF_ID DESC "
            cmd = New SqlCommand(sql, con)
            adp = New SqlClient.SqlDataAdapter(cmd)
            Dim dt As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
            con.Close()

            sql = "Delete DB_Version where ID =@ID "
            cmd = New SqlCommand(sql, con)
            ' With no rows, Rows(0) throws and the catch shows the error, so nothing is deleted.
            cmd.Parameters.AddWithValue("@ID", CStr(dt.Rows(0).ItemArray(0)))
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()

            Cls_Other_Functions.LocalizedMsgBox("HF " & dt.Rows(0).ItemArray(1) & " was successfully Deleted!")
        Catch ex As Exception
            Cls_Other_Functions.LocalizedMsgBox("Error Occurred")
            ' The nested Try keeps a failing Close from escaping the handler.
            Try
                con.Close()
            Catch
            End Try
        End Try
    End Sub
End Class
