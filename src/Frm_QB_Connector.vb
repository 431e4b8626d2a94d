''' <summary>
''' On click, navigates the embedded browser to the text box's URL, ignoring text that doesn't parse
''' as an absolute URI.
''' </summary>
Public Class Frm_QB_Connector
    Private Sub Frm_QB_Connector_Load(sender As Object, e As EventArgs) Handles MyBase.Load
    End Sub

    Private Sub B_CLR_Click(sender As Object, e As EventArgs) Handles B_CLR.Click
        Dim target As Uri = Nothing
        If Uri.TryCreate(T_URL.Text, UriKind.Absolute, target) Then
            WebBrowser1.Navigate(target)
        End If
    End Sub
End Class
