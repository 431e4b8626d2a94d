''' <summary>
''' Billing contact of an order or customer from the shop.
''' </summary>
Public Class OrderBilling

    Public Property first_name As String
    Public Property last_name As String
    Public Property email As String
    Public Property phone As String
    Public Property address_1 As String
    Public Property address_2 As String
    Public Property country As String

End Class
