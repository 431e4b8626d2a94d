' Opens the lookup form, marked with a receiver string, when the button is clicked.
Partial Public Class Frm_Operations_Buy_Gold
    Inherits System.Windows.Forms.Form

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles BP_utton2.Click
        ' Receiver is assigned before Show, so it already holds this value when the form opens.
        Frm_LookUp.Receiver = "Client Buy Gold"
        Frm_LookUp.Show()

    End Sub


End Class
