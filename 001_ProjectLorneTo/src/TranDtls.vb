''' <summary>
''' Plain String property holders with no logic. Three classes carry overlapping supply and
''' registration fields: RegRev appears in two of them and SupTyp in two. The others hold a document
''' type, number and date; a cancellation Irn with a reason and remark; and an invoice number and
''' date. Dates are stored as Strings, so any date format is up to the caller.
''' </summary>
Public Class TranDtls
    Public Property TaxSch As String 'GST
    Public Property RegRev As String
    Public Property SupTyp As String
End Class

Public Class TranDtlsGSTCAFFE
    Public Property RegRev As String
    Public Property SupplyType As String 'B2B
    Public Property EcmGstin As String
    Public Property IgstOnIntra As String
End Class

Public Class TranDtlsSuper
    Public Property SupTyp As String 'B2B
End Class


Public Class DocDtls
    Public Property Typ As String
    Public Property No As String
    Public Property Dt As String
End Class
Public Class CancelEinvoice
    Public Property Irn As String
    Public Property CnlRsn As String
    Public Property CnlRem As String
End Class

Public Class PrecDocDtls
    Public Property InvNo As String
    Public Property InvDt As String
End Class
