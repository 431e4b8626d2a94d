''' <summary>
''' Order header with billing, shipping and line items; shipping_total is a String, unlike the
''' Decimal line item price.
''' </summary>
Public Class Orders

    Public Property id As Integer
    Public Property date_created As Date
    Public Property payment_method_title As String
    Public Property currency As String
    Public Property status As String
    Public Property shipping_total As String

    Public Property billing As OrderBilling
    Public Property shipping As OrderShipping
    Public Property line_items As List(Of OrderLineItems)

End Class
