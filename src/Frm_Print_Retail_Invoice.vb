''' <summary>
''' Declares a form class with no members of its own.
''' </summary>
Public Class Frm_Print_Retail_Invoice

End Class
