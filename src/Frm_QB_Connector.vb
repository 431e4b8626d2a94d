Public Class Frm_QB_Connector
    Private Sub Frm_QB_Connector_Load(sender As Object, e As EventArgs) Handles MyBase.Load
    End Sub

    Private Sub B_CLR_Click(sender As Object, e As EventArgs) Handles B_CLR.Click
        ' The Uri constructor throws on empty or relative text.
        WebBrowser1.Navigate(New Uri(T_URL.Text))
    End Sub
End Class
