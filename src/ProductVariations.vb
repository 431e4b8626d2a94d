''' <summary>
''' One variation of a shop product, as the WooCommerce variations list returns it. Order lines
''' point at it through variation_id.
''' </summary>
Public Class ProductVariations

    Public Property id As Integer
    Public Property description As String

End Class
