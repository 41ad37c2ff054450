' Groups a BuyerDtls object and a SellerDtls object as two settable properties.
Partial Public Class AddressDtlsSuper

    Public Property BuyerDtls As BuyerDtls
    Public Property SellerDtls As SellerDtls

End Class
