''' <summary>
''' Relative REST paths for listing customers, orders and product variations; the variations path
''' needs its {0} slot formatted before use.
''' </summary>
Public Class Constants

    Public Const HTTP_REQUEST_LIST_ALL_CUSTOMERS As String = "/wp-json/wc/v3/customers"
    Public Const HTTP_REQUEST_LIST_ALL_ORDERS As String = "/wp-json/wc/v3/orders"
    Public Const HTTP_REQUEST_LIST_ALL_PRODUCT_VARIATIONS As String = "/wp-json/wc/v3/products/{0}/variations"

End Class
