''' <summary>Rules the jobs rest on that the opening sweep of the menus found broken.</summary>
<Collection("Program")>
Public Class SweepTests
    ''' <summary>
    ''' J38 setup: a tab caption saved in Setup Headers (row 1 of RT_HEADER, upper-cased) heads the services grid of
    ''' Service Management, which lists the ten button rows of the tab.
    ''' </summary>
    <Fact>
    Public Sub J38_service_tab_caption_saved_and_its_button_rows_listed()
        Login()
        Dim caption As String = Guid.NewGuid().ToString("N").Substring(0, 8)
        Using d As New Dialogs With {.Answer = DialogResult.Yes}
            Dim header As New Frm_Setup_Header()
            Assert.Empty(OpenForm(header))
            header.T_Col5.Text = caption
            header.B_Col5.PerformClick()
            Dialogs.Pump()
            header.Close()
            Dim services As New Frm_Setup_Services()
            Assert.Empty(OpenForm(services))
            Assert.Equal(caption.ToUpper, services.DG_FAST_HEADER.Item(4, 0).Value.ToString)
            Assert.Equal(10, services.DG_Menu.Rows.Count)
            services.Close()
        End Using
    End Sub
End Class
