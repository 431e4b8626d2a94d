''' <summary>
''' One order line naming a product and variation, with its sku, Decimal price and integer quantity.
''' </summary>
Public Class OrderLineItems
    Public Property name As String
    Public Property sku As String
    Public Property price As Decimal
    Public Property quantity As Integer
    Public Property product_id As Integer
    Public Property variation_id As Integer
End Class
