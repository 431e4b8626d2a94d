''' <summary>
''' Declares handler methods that take the standard sender and EventArgs pair. Only B_Load is bound
''' here, through its Handles clause, to the base class Load event. No method body performs any
''' action, reads or writes shared state, or calls another member.
''' </summary>
Public Class B

    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs)

    End Sub


    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs)

    End Sub

    Private Sub B_Delete_Click(sender As System.Object, e As System.EventArgs)

    End Sub

    Private Sub B_Open_Click(sender As System.Object, e As System.EventArgs)

    End Sub

    Private Sub B_Print_Click(sender As System.Object, e As System.EventArgs)

    End Sub


    Private Sub B_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub B_Details_Click(sender As System.Object, e As System.EventArgs)

    End Sub

    Private Sub B_Back_Click(sender As System.Object, e As System.EventArgs)

    End Sub

    Private Sub B_Next_Click(sender As System.Object, e As System.EventArgs)

    End Sub

  
End Class
