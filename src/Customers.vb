''' <summary>
''' Customer record holding an id, first and last names, email_name and an OrderBilling value.
''' </summary>
Public Class Customers
    Public Property id As Integer
    Public Property first_name As String
    Public Property last_name As String
    Public Property email_name As String
    Public Property billing As OrderBilling

End Class
