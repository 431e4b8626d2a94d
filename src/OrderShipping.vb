''' <summary>
''' Shipping details for an order; only the destination country is held.
''' </summary>
Public Class OrderShipping

    Public Property country As String

End Class
