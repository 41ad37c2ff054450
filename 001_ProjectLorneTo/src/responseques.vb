''' <summary>
''' Holds party, line, total and transport values as plain mutable records that other code fills and
''' reads. Each class is a set of read-write properties over private backing fields, with no
''' constructors, methods, validation or cross-field logic, so each value stays exactly as assigned.
''' None of the classes refers to another, so nothing here links line amounts to the totals in
''' ValDtls or ties a transport record to the others; the code that fills them must keep those
''' links. Unset String properties stay Nothing, and unset Integer or Double properties stay zero.
''' </summary>
Public Class SellerDtls
    Public Property Gstin() As String
        Get
            Return _Gstin
        End Get
        Set(value As String)
            _Gstin = value
        End Set
    End Property
    ''' <summary>
    ''' Every property in these classes follows this pattern: a public property reads and writes one
    ''' private field of the same type, and the setter stores the value unchanged, with no trimming,
    ''' length check or format check.
    ''' </summary>
    Private _Gstin As String

    Public Property LglNm() As String
        Get
            Return _LglNm
        End Get
        Set(value As String)
            _LglNm = value
        End Set
    End Property
    Private _LglNm As String

    Public Property TrdNm() As String
        Get
            Return _TrdNm
        End Get
        Set(value As String)
            _TrdNm = value
        End Set
    End Property
    Private _TrdNm As String

    Public Property Addr1() As String
        Get
            Return _Addr1
        End Get
        Set(value As String)
            _Addr1 = value
        End Set
    End Property
    Private _Addr1 As String

    Public Property Addr2() As String
        Get
            Return _Addr2
        End Get
        Set(value As String)
            _Addr2 = value
        End Set
    End Property
    Private _Addr2 As String

    Public Property Loc() As String
        Get
            Return _Loc
        End Get
        Set(value As String)
            _Loc = value
        End Set
    End Property
    Private _Loc As String

    ''' <summary>
    ''' Pin is a String, so leading zeros and any non-digit characters are kept exactly as given,
    ''' and nothing checks its length or its content.
    ''' </summary>
    Public Property Pin() As String
        Get
            Return _Pin
        End Get
        Set(value As String)
            _Pin = value
        End Set
    End Property
    Private _Pin As String

    Public Property State() As String
        Get
            Return _State
        End Get
        Set(value As String)
            _State = value
        End Set
    End Property
    Private _State As String

    Public Property Ph() As String
        Get
            Return _Ph
        End Get
        Set(value As String)
            _Ph = value
        End Set
    End Property
    Private _Ph As String

    Public Property Stcd() As String
        Get
            Return _Stcd
        End Get
        Set(value As String)
            _Stcd = value
        End Set
    End Property
    Private _Stcd As String

    Public Property Em() As String
        Get
            Return _Em
        End Get
        Set(value As String)
            _Em = value
        End Set
    End Property
    Private _Em As String

End Class

''' <summary>
''' BuyerDtls has the same shape as SellerDtls except that Pos takes the slot TrdNm holds there.
''' Code that copies one party into the other cannot assign the whole object and must map its fields
''' one by one.
''' </summary>
Public Class BuyerDtls
    Public Property Gstin() As String
        Get
            Return _Gstin
        End Get
        Set(value As String)
            _Gstin = value
        End Set
    End Property
    Private _Gstin As String

    Public Property LglNm() As String
        Get
            Return _LglNm
        End Get
        Set(value As String)
            _LglNm = value
        End Set
    End Property
    Private _LglNm As String

    ''' <summary>
    ''' Pos is stored as free text like the other party fields; nothing here compares it with Stcd
    ''' or State.
    ''' </summary>
    Public Property Pos() As String
        Get
            Return _Pos
        End Get
        Set(value As String)
            _Pos = value
        End Set
    End Property
    Private _Pos As String

    Public Property Addr1() As String
        Get
            Return _Addr1
        End Get
        Set(value As String)
            _Addr1 = value
        End Set
    End Property
    Private _Addr1 As String

    Public Property Addr2() As String
        Get
            Return _Addr2
        End Get
        Set(value As String)
            _Addr2 = value
        End Set
    End Property
    Private _Addr2 As String

    Public Property Loc() As String
        Get
            Return _Loc
        End Get
        Set(value As String)
            _Loc = value
        End Set
    End Property
    Private _Loc As String

    Public Property Pin() As String
        Get
            Return _Pin
        End Get
        Set(value As String)
            _Pin = value
        End Set
    End Property
    Private _Pin As String

    Public Property State() As String
        Get
            Return _State
        End Get
        Set(value As String)
            _State = value
        End Set
    End Property
    Private _State As String

    Public Property Ph() As String
        Get
            Return _Ph
        End Get
        Set(value As String)
            _Ph = value
        End Set
    End Property
    Private _Ph As String

    Public Property Stcd() As String
        Get
            Return _Stcd
        End Get
        Set(value As String)
            _Stcd = value
        End Set
    End Property
    Private _Stcd As String

    Public Property Em() As String
        Get
            Return _Em
        End Get
        Set(value As String)
            _Em = value
        End Set
    End Property
    Private _Em As String

End Class

''' <summary>
''' ItemList holds one line. Its descriptive fields and Qty are Strings, while money, rate and
''' amount fields are Integers, with CesAmt as the single Double. Parsing or converting between
''' these types is left to the caller.
''' </summary>
Public Class ItemList
    Public Property SlNo() As String
        Get
            Return _SlNo
        End Get
        Set(value As String)
            _SlNo = value
        End Set
    End Property
    Private _SlNo As String

    Public Property PrdDesc() As String
        Get
            Return _PrdDesc
        End Get
        Set(value As String)
            _PrdDesc = value
        End Set
    End Property
    Private _PrdDesc As String

    Public Property IsServc() As String
        Get
            Return _IsServc
        End Get
        Set(value As String)
            _IsServc = value
        End Set
    End Property
    Private _IsServc As String

    Public Property HsnCd() As String
        Get
            Return _HsnCd
        End Get
        Set(value As String)
            _HsnCd = value
        End Set
    End Property
    Private _HsnCd As String

    ''' <summary>
    ''' Qty is a String while UnitPrice and TotAmt are Integers, so nothing here multiplies them. A
    ''' caller that derives TotAmt must parse Qty first, and an empty or non-numeric Qty fails at
    ''' that parse, not here.
    ''' </summary>
    Public Property Qty() As String
        Get
            Return _Qty
        End Get
        Set(value As String)
            _Qty = value
        End Set
    End Property
    Private _Qty As String

    Public Property Unit() As String
        Get
            Return _Unit
        End Get
        Set(value As String)
            _Unit = value
        End Set
    End Property
    Private _Unit As String

    ''' <summary>
    ''' The money and rate fields are 32-bit Integers and hold whole numbers only. When a Double is
    ''' assigned with implicit conversion allowed, Visual Basic rounds half to even, so 2.5 is
    ''' stored as 2 and 3.5 as 4. A value above 2,147,483,647 raises an overflow error on
    ''' conversion.
    ''' </summary>
    Public Property UnitPrice() As Integer
        Get
            Return _UnitPrice
        End Get
        Set(value As Integer)
            _UnitPrice = value
        End Set
    End Property
    Private _UnitPrice As Integer

    Public Property TotAmt() As Integer
        Get
            Return _TotAmt
        End Get
        Set(value As Integer)
            _TotAmt = value
        End Set
    End Property
    Private _TotAmt As Integer

    Public Property Discount() As Integer
        Get
            Return _Discount
        End Get
        Set(value As Integer)
            _Discount = value
        End Set
    End Property
    Private _Discount As Integer

    ''' <summary>
    ''' AssAmt is stored as given; it is not computed from TotAmt and Discount. The caller must keep
    ''' any relation between them, such as 1000 minus 100 giving 900.
    ''' </summary>
    Public Property AssAmt() As Integer
        Get
            Return _AssAmt
        End Get
        Set(value As Integer)
            _AssAmt = value
        End Set
    End Property
    Private _AssAmt As Integer

    Public Property GstRt() As Integer
        Get
            Return _GstRt
        End Get
        Set(value As Integer)
            _GstRt = value
        End Set
    End Property
    Private _GstRt As Integer

    ''' <summary>
    ''' IgstAmt, CgstAmt and SgstAmt are independent fields; setting one does not clear or adjust
    ''' the others.
    ''' </summary>
    Public Property IgstAmt() As Integer
        Get
            Return _IgstAmt
        End Get
        Set(value As Integer)
            _IgstAmt = value
        End Set
    End Property
    Private _IgstAmt As Integer

    Public Property CgstAmt() As Integer
        Get
            Return _CgstAmt
        End Get
        Set(value As Integer)
            _CgstAmt = value
        End Set
    End Property
    Private _CgstAmt As Integer

    Public Property SgstAmt() As Integer
        Get
            Return _SgstAmt
        End Get
        Set(value As Integer)
            _SgstAmt = value
        End Set
    End Property
    Private _SgstAmt As Integer

    Public Property CesRt() As Integer
        Get
            Return _CesRt
        End Get
        Set(value As Integer)
            _CesRt = value
        End Set
    End Property
    Private _CesRt As Integer

    ''' <summary>
    ''' CesAmt is a Double, so unlike its neighbouring amounts it keeps fractions such as 12.75.
    ''' Copying it into an Integer field elsewhere, such as ValDtls.CesVal, rounds it.
    ''' </summary>
    Public Property CesAmt() As Double
        Get
            Return _CesAmt
        End Get
        Set(value As Double)
            _CesAmt = value
        End Set
    End Property
    Private _CesAmt As Double

    Public Property CesNonAdvlAmt() As Integer
        Get
            Return _CesNonAdvlAmt
        End Get
        Set(value As Integer)
            _CesNonAdvlAmt = value
        End Set
    End Property
    Private _CesNonAdvlAmt As Integer

    Public Property StateCesRt() As Integer
        Get
            Return _StateCesRt
        End Get
        Set(value As Integer)
            _StateCesRt = value
        End Set
    End Property
    Private _StateCesRt As Integer

    Public Property StateCesAmt() As Integer
        Get
            Return _StateCesAmt
        End Get
        Set(value As Integer)
            _StateCesAmt = value
        End Set
    End Property
    Private _StateCesAmt As Integer

    Public Property StateCesNonAdvlAmt() As Integer
        Get
            Return _StateCesNonAdvlAmt
        End Get
        Set(value As Integer)
            _StateCesNonAdvlAmt = value
        End Set
    End Property
    Private _StateCesNonAdvlAmt As Integer

    Public Property OthChrg() As Integer
        Get
            Return _OthChrg
        End Get
        Set(value As Integer)
            _OthChrg = value
        End Set
    End Property
    Private _OthChrg As Integer

    ''' <summary>
    ''' TotItemVal is not derived from the amounts above it; whatever the caller assigns is what is
    ''' read back, even if it disagrees with their sum.
    ''' </summary>
    Public Property TotItemVal() As Integer
        Get
            Return _TotItemVal
        End Get
        Set(value As Integer)
            _TotItemVal = value
        End Set
    End Property
    Private _TotItemVal As Integer

End Class

''' <summary>
''' ValDtls holds whole-record totals in Integer fields. Nothing here sums ItemList entries into
''' them, so after items change, the filling code must recompute these values.
''' </summary>
Public Class ValDtls
    Public Property AssVal() As Integer
        Get
            Return _AssVal
        End Get
        Set(value As Integer)
            _AssVal = value
        End Set
    End Property
    Private _AssVal As Integer

    Public Property CgstVal() As Integer
        Get
            Return _CgstVal
        End Get
        Set(value As Integer)
            _CgstVal = value
        End Set
    End Property
    Private _CgstVal As Integer

    Public Property SgstVal() As Integer
        Get
            Return _SgstVal
        End Get
        Set(value As Integer)
            _SgstVal = value
        End Set
    End Property
    Private _SgstVal As Integer

    Public Property IgstVal() As Integer
        Get
            Return _IgstVal
        End Get
        Set(value As Integer)
            _IgstVal = value
        End Set
    End Property
    Private _IgstVal As Integer

    Public Property CesVal() As Integer
        Get
            Return _CesVal
        End Get
        Set(value As Integer)
            _CesVal = value
        End Set
    End Property
    Private _CesVal As Integer

    Public Property StCesVal() As Integer
        Get
            Return _StCesVal
        End Get
        Set(value As Integer)
            _StCesVal = value
        End Set
    End Property
    Private _StCesVal As Integer

    ''' <summary>
    ''' RndOffAmt is a signed Integer, so it can hold negative adjustments, but it cannot hold a
    ''' fractional rounding difference such as 0.4, which becomes 0 when converted.
    ''' </summary>
    Public Property RndOffAmt() As Integer
        Get
            Return _RndOffAmt
        End Get
        Set(value As Integer)
            _RndOffAmt = value
        End Set
    End Property
    Private _RndOffAmt As Integer

    ''' <summary>
    ''' TotInvVal is stored independently of the other totals. For example, AssVal 900 plus CgstVal
    ''' 81 and SgstVal 81 would give 1062, but this class neither checks nor computes that.
    ''' </summary>
    Public Property TotInvVal() As Integer
        Get
            Return _TotInvVal
        End Get
        Set(value As Integer)
            _TotInvVal = value
        End Set
    End Property
    Private _TotInvVal As Integer

End Class


''' <summary>
''' EwbDtls keeps every transport field as a String, including Distance and TransDocDt. Numeric or
''' date parsing, and any required-field checks, happen outside this class.
''' </summary>
Public Class EwbDtls
    Public Property Irn() As String
        Get
            Return _Irn
        End Get
        Set(value As String)
            _Irn = value
        End Set
    End Property
    Private _Irn As String

    Public Property TransId() As String
        Get
            Return _TransId
        End Get
        Set(value As String)
            _TransId = value
        End Set
    End Property
    Private _TransId As String

    Public Property TransName() As String
        Get
            Return _TransName
        End Get
        Set(value As String)
            _TransName = value
        End Set
    End Property
    Private _TransName As String

    ''' <summary>
    ''' Distance is text, so "0", an empty string and Nothing are all accepted and kept distinct.
    ''' </summary>
    Public Property Distance() As String
        Get
            Return _Distance
        End Get
        Set(value As String)
            _Distance = value
        End Set
    End Property
    Private _Distance As String

    Public Property TransDocNo() As String
        Get
            Return _TransDocNo
        End Get
        Set(value As String)
            _TransDocNo = value
        End Set
    End Property
    Private _TransDocNo As String

    ''' <summary>
    ''' TransDocDt has no fixed format here; the assigned string is returned unchanged.
    ''' </summary>
    Public Property TransDocDt() As String
        Get
            Return _TransDocDt
        End Get
        Set(value As String)
            _TransDocDt = value
        End Set
    End Property
    Private _TransDocDt As String

    Public Property VehNo() As String
        Get
            Return _VehNo
        End Get
        Set(value As String)
            _VehNo = value
        End Set
    End Property
    Private _VehNo As String

    Public Property VehType() As String
        Get
            Return _VehType
        End Get
        Set(value As String)
            _VehType = value
        End Set
    End Property
    Private _VehType As String

    Public Property TransMode() As String
        Get
            Return _TransMode
        End Get
        Set(value As String)
            _TransMode = value
        End Set
    End Property
    Private _TransMode As String

End Class

''' <summary>
''' EwbDtlsGSTCAFE carries the same nine String slots as EwbDtls under longer names: TransId maps to
''' TransactionId, TransName to TransporterName, TransDocNo and TransDocDt to TransportDocNo and
''' TransportDocDt, VehNo and VehType to VehicleNo and VehicleType, and TransMode to
''' TransactionMode. The classes share no base type, so converting between them means copying each
''' field by hand.
''' </summary>
Public Class EwbDtlsGSTCAFE
    Public Property Irn() As String
        Get
            Return _Irn
        End Get
        Set(value As String)
            _Irn = value
        End Set
    End Property
    Private _Irn As String

    Public Property TransactionId() As String
        Get
            Return _TransactionId
        End Get
        Set(value As String)
            _TransactionId = value
        End Set
    End Property
    Private _TransactionId As String

    Public Property TransporterName() As String
        Get
            Return _TransporterName
        End Get
        Set(value As String)
            _TransporterName = value
        End Set
    End Property
    Private _TransporterName As String

    Public Property Distance() As String
        Get
            Return _Distance
        End Get
        Set(value As String)
            _Distance = value
        End Set
    End Property
    Private _Distance As String

    Public Property TransportDocNo() As String
        Get
            Return _TransportDocNo
        End Get
        Set(value As String)
            _TransportDocNo = value
        End Set
    End Property
    Private _TransportDocNo As String

    Public Property TransportDocDt() As String
        Get
            Return _TransportDocDt
        End Get
        Set(value As String)
            _TransportDocDt = value
        End Set
    End Property
    Private _TransportDocDt As String

    Public Property VehicleNo() As String
        Get
            Return _VehicleNo
        End Get
        Set(value As String)
            _VehicleNo = value
        End Set
    End Property
    Private _VehicleNo As String

    Public Property VehicleType() As String
        Get
            Return _VehicleType
        End Get
        Set(value As String)
            _VehicleType = value
        End Set
    End Property
    Private _VehicleType As String

    ''' <summary>
    ''' TransactionMode holds the value that TransMode holds in EwbDtls. A field left out when
    ''' copying between the two classes stays Nothing, and no error is raised.
    ''' </summary>
    Public Property TransactionMode() As String
        Get
            Return _TransactionMode
        End Get
        Set(value As String)
            _TransactionMode = value
        End Set
    End Property
    Private _TransactionMode As String

End Class
