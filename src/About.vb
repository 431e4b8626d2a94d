''' <summary>Help > About: the program's name and version, the business and this workstation.</summary>
Public Class About

    ''' <summary>
    ''' The labels are filled after SwitchLanguage runs, so these values, including the literal
    ''' "Version " and "Counter " prefixes, replace whatever text it set.
    ''' </summary>
    Private Sub About_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        SwitchLanguage(Me, Frm_Main.Default_Language)
        ApplyHoverTranslations(Me)
        L_Product.Text = My.Application.Info.ProductName
        L_Version.Text = "Version " & My.Application.Info.Version.ToString
        L_Business.Text = Frm_Main.Business_Name
        L_Counter.Text = "Counter " & Frm_Main.Counter
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Me.Close()
    End Sub
End Class
