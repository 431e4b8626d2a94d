Imports System.Data.SqlClient
Imports System.Configuration

''' <summary>J01: the start path. The licence check stays in force: on the fresh database it refuses.</summary>
<Collection("Program")>
Public Class StartTests

    <Fact>
    Public Sub Start_ends_at_the_licence_refusal_and_the_renewal_form()
        Using d As New Dialogs
            Dim logo As New Frm_LOGO()
            logo.Show()
            Dialogs.Pump(1000)
            Assert.Contains(d.Shown, Function(s) s.StartsWith("License is not valid"))
            Dim renewal As Frm_License_Renewal = Application.OpenForms.OfType(Of Frm_License_Renewal).Single()
            Assert.False(renewal.B_Proceed.Visible)
            ' The timer that would open the login form is stopped.
            Assert.False(logo.Timer1.Enabled)
            renewal.Hide()
            logo.Hide()
        End Using
    End Sub
End Class
