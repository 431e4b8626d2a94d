''' <summary>
''' Serves as a menu that sends the user to the other bulk SMS forms through their default
''' instances. Most handlers close this menu after showing the target form, while the Button6
''' handler leaves it open beside it. On load the form is translated to the language held by
''' Frm_Main, laid out, then given hover translations.
''' </summary>
Public Class Frm_Bulk_SMS_Main

    Private Sub B_CLOSE_Click(sender As Object, e As EventArgs)
        Close()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Frm_Bulk_SMS_New.Show()
        ' Show comes before Close, so the next form is already open when this menu goes away.
        Close()
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs)
        Frm_Bulk_SMS_Personalised_New.Show()
        Close()
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Frm_Bulk_SMS_Birthday_New.Show()
        Close()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Frm_Bulk_SMS_Single_Client.Show()
        Close()
    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs)
        Frm_Bulk_SMS_Call_Log.Show()
    End Sub

    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        ' No Close here, so the menu stays open while the other-contacts form is shown.
        Frm_Bulk_SMS_Other_Contacts_New.Show()
    End Sub

    Private Sub B_Send_SMS_From_Cloud_Click(sender As Object, e As EventArgs)
        Frm_Bulk_SMS_All.Show()
    End Sub

    Private Sub B_CLOSE_Click_1(sender As Object, e As EventArgs) Handles B_CLOSE.Click
        Close()
    End Sub

    Private Sub Frm_Bulk_SMS_Main_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Runs before the layout and hover steps, so those work on the controls after translation.
        Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)

        ' This uses ControlCustomizer
        ControlCustomizer.LayoutConfigFromMain(Me)

        Cls_Other_Functions.ApplyHoverTranslations(Me)


    End Sub
End Class
