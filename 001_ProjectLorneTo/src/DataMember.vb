''' <summary>
''' Holds a transaction_id string alongside a Transaction object; both are freely settable.
''' </summary>
Public Class DataMember
    Public Property transaction_id As String
    Public Property transaction As Transaction
End Class
