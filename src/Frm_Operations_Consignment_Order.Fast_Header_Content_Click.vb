' Part of the consignment order form that routes DG_FAST_HEADER cell content clicks to a handler
' with an empty body.
Partial Class Frm_Operations_Consignment_Order
    Inherits System.Windows.Forms.Form

    Private Sub DG_FAST_HEADER_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG_FAST_HEADER.CellContentClick

    End Sub

End Class
