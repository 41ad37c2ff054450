''' <summary>
''' Groups a Version string, a single TranDtls, DocDtls, SellerDtls, BuyerDtls and ValDtls each, and
''' an array of ItemList.
''' </summary>
Public Class Transaction
    Public Property Version As String
    Public Property TranDtls As TranDtls
    Public Property DocDtls As DocDtls
    Public Property SellerDtls As SellerDtls
    Public Property BuyerDtls As BuyerDtls
    Public Property ItemList() As ItemList()
    Public Property ValDtls As ValDtls

End Class
