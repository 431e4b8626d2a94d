Partial Class Frm_Accounts_Supplier_Payment
    Inherits System.Windows.Forms.Form

End Class
