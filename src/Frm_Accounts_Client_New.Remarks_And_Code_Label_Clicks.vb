Imports System.Data.SqlClient
Partial Public Class Frm_Accounts_Client_New
    Inherits System.Windows.Forms.Form

    Private Sub Label10_DoubleClick(sender As Object, e As EventArgs) Handles Label10.DoubleClick
        ' The remarks form gets the current text and Receiver before it is shown.
        Frm_Customer_Remarks.Receiver = "New Client"
        Frm_Customer_Remarks.T_Remarks.Text = T_Remarks.Text
        Frm_Customer_Remarks.Show()
    End Sub

    Private Sub Label2_DoubleClick(sender As Object, e As EventArgs) Handles Label2.DoubleClick
        T_Code.Clear()
        Dim R As New Random
        For X As Integer = 1 To 12
            ' Next(0, 15) yields 0 to 14, so each pass adds one or two digits; draws 3 then 12
            ' append "312", giving a code 12 to 24 characters long.
            T_Code.Text &= R.Next(0, 15).ToString
        Next
        ' Without an ID the new code stays only in the text box and is not saved.
        If T_ID.Text <> "" Then
            sql = "Update Clients set
                       Code=@Code where id= @ID"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.Add("@Code", SqlDbType.NVarChar).Value = T_Code.Text
            cmd.Parameters.Add("@ID", SqlDbType.NVarChar).Value = T_ID.Text.ToString
            con.Open()
            Try
                cmd.ExecuteNonQuery()
            Finally
                con.Close()
            End Try
        End If
    End Sub
End Class
