''' <summary>
''' Shows a top-most popup where a report number is typed or scanned into T_Report. The number is
''' copied into the certificate field of Frm_Operations_PO_Gems, and the import matching Receiver
''' ("GIA", "HRD" or "IGI") is run. Pressing Enter does the same as the button. The popup then
''' closes, even when Receiver matches none of these.
''' </summary>
Public Class Frm_Popup_Stone_Report

    Public Receiver As String

    Private Sub Frm_Popup_Stone_Report_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.TopMost = True
    End Sub

    Private Sub B_Scan_Click(sender As Object, e As EventArgs) Handles B_Scan.Click
        Frm_Operations_PO_Gems.T_Certificate_Number.Text = T_Report.Text
        If Receiver = "GIA" Then
            Frm_Operations_PO_Gems.GIA_Import()
        ElseIf Receiver = "HRD" Then
            Frm_Operations_PO_Gems.HRD_Import()
        ElseIf Receiver = "IGI" Then
            Frm_Operations_PO_Gems.IGI_Import()
        End If
        Me.Close()
    End Sub

    Private Sub T_Report_TextChanged(sender As Object, e As EventArgs) Handles T_Report.TextChanged

    End Sub

    Private Sub T_Report_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Report.KeyPress
        If Asc(e.KeyChar) = Keys.Enter Then
            B_Scan_Click(Nothing, Nothing)
        End If
    End Sub
End Class
