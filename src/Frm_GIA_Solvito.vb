''' <summary>
''' Handles its base class's Load event with a handler that runs no code.
''' </summary>
Public Class Frm_GIA_Solvito

    Private Sub Frm_GIA_Solvito_Load(sender As Object, e As EventArgs) Handles MyBase.Load
    End Sub
End Class
