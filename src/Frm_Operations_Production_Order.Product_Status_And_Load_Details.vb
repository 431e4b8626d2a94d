' Presets the SMS, payment-settlement, catalog and Shopify options whenever the product status
' changes, and runs Load_PO_Details when the Load button is clicked.
Imports System.Windows.Forms
Imports Newtonsoft.Json.Linq
Partial Public Class Frm_Operations_Production_Order
    Inherits System.Windows.Forms.Form

#Region "Statuses"
#End Region


    Private Sub CB_Product_Status_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles CB_Product_Status.SelectedIndexChanged
        ' A status of "Pending", "Finished - Stock" or blank clears SMS and settlement and shows
        ' the catalog box; any other status ticks both and hides it.
        If CB_Product_Status.Text = "Pending" Or CB_Product_Status.Text = "Finished - Stock" Or CB_Product_Status.Text = "" Then
            CB_Send_SMS.Checked = False
            CB_Settle_PMT.Checked = False
            CB_Show_Catalog.Visible = True
        Else
            CB_Send_SMS.Checked = True
            CB_Settle_PMT.Checked = True
            CB_Show_Catalog.Visible = False
        End If

        ' Shopify posting is ticked only for "Finished - Stock" with Website_Integration trimmed
        ' to "1", so " 1 " also qualifies.
        If CB_Product_Status.Text = "Finished - Stock" And Frm_Main.Website_Integration.Trim = "1" Then
            CB_Post_Shopify.Checked = True
        Else
            CB_Post_Shopify.Checked = False
        End If

    End Sub


    Private Sub B_Load_Click(sender As System.Object, e As System.EventArgs) Handles B_Load.Click
        Load_PO_Details()
    End Sub

End Class
