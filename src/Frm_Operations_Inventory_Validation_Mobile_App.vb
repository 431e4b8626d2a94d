''' <summary>
''' Loading this form runs no extra code, since its Load handler is empty.
''' </summary>
Public Class Frm_Operations_Inventory_Validation_Mobile_App
    Private Sub Frm_Operations_Inventory_Validation_Mobile_App_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub
End Class
