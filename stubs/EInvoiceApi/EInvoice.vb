' Stand-in for the e-invoice API's generate call (see Program.vb): checks the document a request
' carries, derives its IRN, registers it (issued-irns.json in the data folder) and answers the way
' the service does: status_cd "1" with response_data (Status "ACT", AckNo, AckDt, Irn, signed invoice
' and QR code, ExtractedSignedInvoiceData), or status_cd "0" with an Error list, and for a document
' whose IRN was issued before, "Error from IRP Duplicate IRN" with infodtls[0].Desc (AckNo, AckDt, Irn).
Public Class EInvoice

    Private Class IssuedIrn
        Public Property AckNo As Long
        Public Property AckDt As String
        Public Property DocTyp As String
        Public Property DocNo As String
        Public Property DocDt As String
        Public Property SellerGstin As String
    End Class

    Private ReadOnly mStoreFile As String
    Private ReadOnly mCertificate As X509Certificate2
    Private ReadOnly mIssued As Dictionary(Of String, IssuedIrn)
    Private ReadOnly mLock As New Object

    ' Readable JSON: quotes and non-ASCII text are not written as \u escapes.
    Private Shared ReadOnly Plain As New JsonSerializerOptions With {.Encoder = System.Text.Encodings.Web.JavaScriptEncoder.UnsafeRelaxedJsonEscaping}
    Private Shared ReadOnly GstRates As Decimal() = {0D, 0.1D, 0.25D, 1D, 1.5D, 3D, 5D, 6D, 7.5D, 12D, 18D, 28D}
    Private Shared ReadOnly SupplyTypes As String() = {"B2B", "SEZWP", "SEZWOP", "EXPWP", "EXPWOP", "DEXP"}
    Private Shared ReadOnly DocTypes As String() = {"INV", "CRN", "DBN"}
    Private Const Tolerance As Decimal = 1D

    Public Sub New(storeFile As String, certificate As X509Certificate2)
        mStoreFile = storeFile
        mCertificate = certificate
        If File.Exists(storeFile) Then
            mIssued = JsonSerializer.Deserialize(Of Dictionary(Of String, IssuedIrn))(File.ReadAllText(storeFile))
        Else
            mIssued = New Dictionary(Of String, IssuedIrn)
        End If
    End Sub

    ''' <summary>Handles one generate request; status gets the HTTP status of the answer.</summary>
    Public Function Generate(body As String, ByRef status As Integer) As String
        Dim doc As JsonObject
        Try
            doc = TryCast(JsonNode.Parse(body, New JsonNodeOptions With {.PropertyNameCaseInsensitive = True}), JsonObject)
            ReadAll(doc)
        Catch ex As Exception
            status = 400
            Return ErrorAnswer("400", "Request is not valid JSON: " & ex.Message)
        End Try
        If doc Is Nothing Then
            status = 400
            Return ErrorAnswer("400", "Request must be one JSON object (a document)")
        End If
        status = 200

        Dim errors As New List(Of KeyValuePair(Of String, String))
        Dim docDate As Date
        Dim docNo = Validate(doc, errors, docDate)
        If errors.Count > 0 Then Return ErrorList(errors)

        Dim docTyp = Text(doc, "DocumentType").ToUpperInvariant()
        Dim seller = Obj(doc, "SupplierDetails")
        Dim sellerGstin = Text(seller, "Gstin").ToUpperInvariant()
        Dim irn = Convert.ToHexStringLower(SHA256.HashData(Encoding.UTF8.GetBytes(sellerGstin & docTyp & docNo.ToUpperInvariant() & FinancialYear(docDate))))

        Dim issued As IssuedIrn = Nothing
        SyncLock mLock
            If mIssued.TryGetValue(irn, issued) Then
                Dim duplicate As New JsonObject From {
                    {"status_cd", "0"},
                    {"status_desc", "Duplicate IRN"},
                    {"Error", New JsonArray(ErrorItem("DUPIRN", "Error from IRP Duplicate IRN"))},
                    {"infodtls", New JsonArray(New JsonObject From {
                        {"InfCd", "DUPIRN"},
                        {"Desc", New JsonObject From {{"AckNo", issued.AckNo}, {"AckDt", issued.AckDt}, {"Irn", irn}}}})}}
                Return duplicate.ToJsonString(Plain)
            End If
            issued = New IssuedIrn With {
                .AckNo = CLng(DateTime.Now.ToString("yy")) * 10000000000000L + mIssued.Count + 1,
                .AckDt = DateTime.Now.ToString("yyyy-MM-dd HH:mm:ss", CultureInfo.InvariantCulture),
                .DocTyp = docTyp, .DocNo = docNo, .DocDt = Text(doc, "DocumentDate"), .SellerGstin = sellerGstin}
            mIssued(irn) = issued
            Dim temp = mStoreFile & ".tmp"
            File.WriteAllText(temp, JsonSerializer.Serialize(mIssued, New JsonSerializerOptions(Plain) With {.WriteIndented = True}))
            File.Move(temp, mStoreFile, True)
        End SyncLock

        Dim buyer = Obj(doc, "BuyerDetails")
        Dim items = TryCast(doc("ItemDetails"), JsonArray)
        Dim values = Obj(doc, "ValueDetails")
        Dim invoiceData As New JsonObject From {
            {"AckNo", issued.AckNo},
            {"AckDt", issued.AckDt},
            {"Irn", irn},
            {"Version", "1.1"},
            {"TranDtls", doc("TransactionDetails")?.DeepClone()},
            {"DocDtls", New JsonObject From {{"Typ", docTyp}, {"No", docNo}, {"Dt", issued.DocDt}}},
            {"SellerDtls", seller.DeepClone()},
            {"BuyerDtls", buyer.DeepClone()},
            {"ItemList", items.DeepClone()},
            {"ValDtls", values.DeepClone()}}
        Dim qrData As New JsonObject From {
            {"SellerGstin", sellerGstin},
            {"BuyerGstin", Text(buyer, "Gstin").ToUpperInvariant()},
            {"DocNo", docNo},
            {"DocTyp", docTyp},
            {"DocDt", issued.DocDt},
            {"TotInvVal", Amount(values, "TotalInvoiceValue")},
            {"ItemCnt", items.Count},
            {"MainHsnCode", Text(items(0), "HsnCode")},
            {"Irn", irn},
            {"IrnDt", issued.AckDt}}
        Dim answer As New JsonObject From {
            {"status_cd", "1"},
            {"status_desc", "IRN generated"},
            {"response_data", New JsonObject From {
                {"AckNo", issued.AckNo},
                {"AckDt", issued.AckDt},
                {"Irn", irn},
                {"SignedInvoice", Sign(invoiceData)},
                {"SignedQrCode", Sign(qrData)},
                {"Status", "ACT"},
                {"EwbNo", Nothing},
                {"EwbDt", Nothing},
                {"EwbValidTill", Nothing},
                {"Remarks", Nothing},
                {"ExtractedSignedInvoiceData", invoiceData},
                {"ExtractedSignedQrCode", qrData.DeepClone()}}}}
        Return answer.ToJsonString(Plain)
    End Function

    ' Objects are read lazily; reading them all here makes a name given twice (in any case) a 400.
    Private Shared Sub ReadAll(node As JsonNode)
        If TypeOf node Is JsonObject Then
            For Each field In DirectCast(node, JsonObject)
                ReadAll(field.Value)
            Next
        ElseIf TypeOf node Is JsonArray Then
            For Each element In DirectCast(node, JsonArray)
                ReadAll(element)
            Next
        End If
    End Sub

    ' Checks the document's fields; returns its number. Amount sums may differ by up to 1 (rounding).
    Private Function Validate(doc As JsonObject, errors As List(Of KeyValuePair(Of String, String)), ByRef docDate As Date) As String
        Dim docNo = Text(doc, "DocumentNumber")
        If Not Regex.IsMatch(docNo, "^[A-Za-z1-9][A-Za-z0-9/-]{0,15}$") Then
            Fail(errors, "DocumentNumber", "Document number '" & docNo & "' must be 1 to 16 letters, digits, / or -, not starting with 0, / or -")
        End If
        Dim dt = Text(doc, "DocumentDate")
        If Not Date.TryParseExact(dt, "dd/MM/yyyy", CultureInfo.InvariantCulture, DateTimeStyles.None, docDate) Then
            Fail(errors, "DocumentDate", "Document date '" & dt & "' is not a date in dd/mm/yyyy form")
        ElseIf docDate > Date.Today Then
            Fail(errors, "DocumentDate", "Document date " & dt & " cannot be later than today")
        End If
        Dim docTyp = Text(doc, "DocumentType").ToUpperInvariant()
        If Not DocTypes.Contains(docTyp) Then Fail(errors, "DocumentType", "Document type '" & docTyp & "' must be INV, CRN or DBN")

        Dim tran = Obj(doc, "TransactionDetails")
        Dim supplyType = Text(tran, "SupplyType").ToUpperInvariant()
        If Not SupplyTypes.Contains(supplyType) Then Fail(errors, "TransactionDetails.SupplyType", "Supply type '" & supplyType & "' is not one of " & String.Join(", ", SupplyTypes))
        If Not {"", "Y", "N"}.Contains(Text(tran, "RegRev").ToUpperInvariant()) Then Fail(errors, "TransactionDetails.RegRev", "RegRev must be Y or N")
        Dim igstOnIntra = Text(tran, "IgstOnIntra").ToUpperInvariant()
        If Not {"", "Y", "N"}.Contains(igstOnIntra) Then Fail(errors, "TransactionDetails.IgstOnIntra", "IgstOnIntra must be Y or N")
        Dim ecm = Text(tran, "EcmGstin")
        If ecm <> "" Then CheckGstin(errors, "TransactionDetails.EcmGstin", ecm)

        Dim seller = Obj(doc, "SupplierDetails")
        Dim buyer = Obj(doc, "BuyerDetails")
        Dim sellerGstin = Text(seller, "Gstin").ToUpperInvariant()
        Dim buyerGstin = Text(buyer, "Gstin").ToUpperInvariant()
        CheckParty(errors, "SupplierDetails", seller, sellerGstin)
        If supplyType.StartsWith("EXP") Then
            If buyerGstin <> "URP" Then Fail(errors, "BuyerDetails.Gstin", "Buyer GSTIN must be URP for exports")
        Else
            CheckParty(errors, "BuyerDetails", buyer, buyerGstin)
            If sellerGstin <> "" And sellerGstin = buyerGstin Then Fail(errors, "BuyerDetails.Gstin", "Buyer GSTIN cannot be the supplier's own GSTIN")
        End If
        Dim pos = Text(buyer, "PlaceofSupply")
        If Not Regex.IsMatch(pos, "^[0-9]{2}$") Then Fail(errors, "BuyerDetails.PlaceofSupply", "Place of supply '" & pos & "' must be a 2-digit state code")
        Dim intra = (pos = Text(seller, "State")) And igstOnIntra <> "Y"

        Dim items = TryCast(doc("ItemDetails"), JsonArray)
        Dim sumAss, sumCgst, sumSgst, sumIgst, sumCess, sumItems As Decimal
        If items Is Nothing OrElse items.Count = 0 Then
            Fail(errors, "ItemDetails", "The document has no items")
        Else
            Dim serials As New HashSet(Of String)
            For i = 0 To items.Count - 1
                Dim item = TryCast(items(i), JsonObject)
                Dim at = "ItemDetails[" & i & "]."
                If item Is Nothing Then
                    Fail(errors, "ItemDetails[" & i & "]", "Item is not an object")
                    Continue For
                End If
                Dim serial = Text(item, "SerialNo")
                If serial = "" OrElse Not serials.Add(serial) Then Fail(errors, at & "SerialNo", "Item serial number '" & serial & "' is missing or repeated")
                Dim hsn = Text(item, "HsnCode")
                If Not Regex.IsMatch(hsn, "^([0-9]{4}|[0-9]{6}|[0-9]{8})$") Then Fail(errors, at & "HsnCode", "HSN code '" & hsn & "' must have 4, 6 or 8 digits")
                Dim service = Text(item, "IsService").ToUpperInvariant()
                If Not {"Y", "N"}.Contains(service) Then
                    Fail(errors, at & "IsService", "IsService must be Y or N")
                ElseIf hsn.StartsWith("99") <> (service = "Y") Then
                    Fail(errors, at & "IsService", "IsService is " & service & " but HSN code " & hsn & " is " & If(hsn.StartsWith("99"), "a service", "goods"))
                End If
                Dim qty = Amount(item, "Quantity", errors, at)
                Dim price = Amount(item, "UnitPrice", errors, at)
                Dim total = Amount(item, "TotalAmount", errors, at)
                Dim discount = Amount(item, "Discount", errors, at)
                Dim ass = Amount(item, "AssessableAmount", errors, at)
                Dim rate = Amount(item, "GstRate", errors, at)
                Dim igst = Amount(item, "IgstAmount", errors, at)
                Dim cgst = Amount(item, "CgstAmount", errors, at)
                Dim sgst = Amount(item, "SgstAmount", errors, at)
                Dim cess = Amount(item, "CessAmount", errors, at)
                Dim other = Amount(item, "OtherCharges", errors, at)
                Dim itemValue = Amount(item, "TotalItemValue", errors, at)
                If Math.Abs(total - qty * price) > Tolerance Then Fail(errors, at & "TotalAmount", "Total amount " & total & " is not quantity " & qty & " x unit price " & price)
                If Math.Abs(ass - (total - discount)) > 0.01D Then Fail(errors, at & "AssessableAmount", "Assessable amount " & ass & " is not total amount " & total & " less discount " & discount)
                If Not GstRates.Contains(rate) Then Fail(errors, at & "GstRate", "GST rate " & rate & " is not a valid rate")
                If intra Then
                    If igst <> 0 Then Fail(errors, at & "IgstAmount", "IGST cannot be charged on an intra-state supply")
                    If Math.Abs(cgst - ass * rate / 200) > Tolerance Or Math.Abs(sgst - ass * rate / 200) > Tolerance Then
                        Fail(errors, at & "CgstAmount", "CGST " & cgst & " and SGST " & sgst & " must each be " & Math.Round(ass * rate / 200, 2) & " (" & rate & "% of " & ass & " split in two)")
                    End If
                Else
                    If cgst <> 0 Or sgst <> 0 Then Fail(errors, at & "CgstAmount", "CGST/SGST cannot be charged on an inter-state supply")
                    If Math.Abs(igst - ass * rate / 100) > Tolerance Then Fail(errors, at & "IgstAmount", "IGST " & igst & " must be " & Math.Round(ass * rate / 100, 2) & " (" & rate & "% of " & ass & ")")
                End If
                If Math.Abs(itemValue - (ass + igst + cgst + sgst + cess + other)) > Tolerance Then
                    Fail(errors, at & "TotalItemValue", "Total item value " & itemValue & " is not assessable amount plus taxes and charges (" & (ass + igst + cgst + sgst + cess + other) & ")")
                End If
                sumAss += ass : sumCgst += cgst : sumSgst += sgst : sumIgst += igst : sumCess += cess : sumItems += itemValue
            Next
        End If

        Dim values = Obj(doc, "ValueDetails")
        If values.Count = 0 Then
            Fail(errors, "ValueDetails", "The document has no value details")
        Else
            CheckSum(errors, values, "AssessableValue", sumAss)
            CheckSum(errors, values, "CgstValue", sumCgst)
            CheckSum(errors, values, "SgstValue", sumSgst)
            CheckSum(errors, values, "IgstValue", sumIgst)
            CheckSum(errors, values, "CessValue", sumCess)
            Dim roundOff = Amount(values, "RoundOffAmount", errors, "ValueDetails.")
            If Math.Abs(roundOff) >= 100 Then Fail(errors, "ValueDetails.RoundOffAmount", "Round-off " & roundOff & " must lie between -99.99 and 99.99")
            Dim expected = sumItems + Amount(values, "OtherCharges", errors, "ValueDetails.") + roundOff - Amount(values, "Discount", errors, "ValueDetails.")
            CheckSum(errors, values, "TotalInvoiceValue", expected)
        End If
        Return docNo
    End Function

    Private Shared Sub CheckParty(errors As List(Of KeyValuePair(Of String, String)), at As String, party As JsonObject, gstin As String)
        CheckGstin(errors, at & ".Gstin", gstin)
        Dim name = Text(party, "LegalName")
        If name.Length < 3 Or name.Length > 100 Then Fail(errors, at & ".LegalName", "Legal name '" & name & "' must be 3 to 100 characters")
        Dim addr = Text(party, "Address1")
        If addr.Length < 1 Or addr.Length > 100 Then Fail(errors, at & ".Address1", "Address1 must be 1 to 100 characters")
        Dim loc = Text(party, "Location")
        If loc.Length < 3 Or loc.Length > 100 Then Fail(errors, at & ".Location", "Location '" & loc & "' must be 3 to 100 characters")
        Dim pin = Text(party, "Pincode")
        If Not Regex.IsMatch(pin, "^[1-9][0-9]{5}$") Then Fail(errors, at & ".Pincode", "Pincode '" & pin & "' must be 6 digits")
        Dim state = Text(party, "State")
        If Not Regex.IsMatch(state, "^[0-9]{2}$") Then
            Fail(errors, at & ".State", "State code '" & state & "' must be 2 digits")
        ElseIf gstin.Length = 15 AndAlso state <> gstin.Substring(0, 2) Then
            Fail(errors, at & ".State", "State code " & state & " does not match GSTIN " & gstin)
        End If
    End Sub

    ' Format: 2-digit state, PAN (5 letters, 4 digits, letter), entity number, Z, check character.
    Private Shared Sub CheckGstin(errors As List(Of KeyValuePair(Of String, String)), at As String, gstin As String)
        If Not Regex.IsMatch(gstin, "^[0-9]{2}[A-Z]{5}[0-9]{4}[A-Z][1-9A-Z]Z[0-9A-Z]$") Then
            Fail(errors, at, "GSTIN '" & gstin & "' is not in the GSTIN format")
        ElseIf Not ((CInt(gstin.Substring(0, 2)) >= 1 And CInt(gstin.Substring(0, 2)) <= 38) Or gstin.StartsWith("97")) Then
            Fail(errors, at, "GSTIN '" & gstin & "' has no valid state code")
        ElseIf GstinCheckChar(gstin) <> gstin(14) Then
            Fail(errors, at, "GSTIN '" & gstin & "' has a wrong check character (expected " & GstinCheckChar(gstin) & ")")
        End If
    End Sub

    ' The GSTIN check character: base-36 weights 1,2,1,2... over the first 14 characters.
    Public Shared Function GstinCheckChar(gstin As String) As Char
        Const Chars = "0123456789ABCDEFGHIJKLMNOPQRSTUVWXYZ"
        Dim sum = 0
        For i = 0 To 13
            Dim product = Chars.IndexOf(gstin(i)) * If(i Mod 2 = 0, 1, 2)
            sum += product \ 36 + product Mod 36
        Next
        Return Chars((36 - sum Mod 36) Mod 36)
    End Function

    Private Shared Sub CheckSum(errors As List(Of KeyValuePair(Of String, String)), values As JsonObject, name As String, expected As Decimal)
        Dim given = Amount(values, name, errors, "ValueDetails.")
        If Math.Abs(given - expected) > Tolerance Then Fail(errors, "ValueDetails." & name, name & " " & given & " does not agree with the items (" & expected & ")")
    End Sub

    Private Shared Function FinancialYear(d As Date) As String
        Dim startYear = If(d.Month >= 4, d.Year, d.Year - 1)
        Return startYear & "-" & ((startYear + 1) Mod 100).ToString("00")
    End Function

    ' A compact JWS (RS256) over the data, signed with the server certificate's key.
    Private Function Sign(data As JsonObject) As String
        Dim header As New JsonObject From {{"alg", "RS256"}, {"kid", mCertificate.Thumbprint}, {"typ", "JWT"}}
        Dim payload As New JsonObject From {{"data", data.ToJsonString(Plain)}, {"iss", Program.HostName}}
        Dim signingInput = Base64Url(Encoding.UTF8.GetBytes(header.ToJsonString(Plain))) & "." & Base64Url(Encoding.UTF8.GetBytes(payload.ToJsonString(Plain)))
        Using rsa = mCertificate.GetRSAPrivateKey()
            Return signingInput & "." & Base64Url(rsa.SignData(Encoding.ASCII.GetBytes(signingInput), HashAlgorithmName.SHA256, RSASignaturePadding.Pkcs1))
        End Using
    End Function

    Private Shared Function Base64Url(bytes As Byte()) As String
        Return Convert.ToBase64String(bytes).TrimEnd("="c).Replace("+"c, "-"c).Replace("/"c, "_"c)
    End Function

    Public Shared Function ErrorAnswer(code As String, message As String) As String
        Return ErrorList(New List(Of KeyValuePair(Of String, String)) From {New KeyValuePair(Of String, String)(code, message)}, "Request refused")
    End Function

    Private Shared Function ErrorList(errors As List(Of KeyValuePair(Of String, String)), Optional description As String = "Validation failed") As String
        Dim list As New JsonArray
        For Each e In errors
            list.Add(ErrorItem(e.Key, e.Value))
        Next
        Return New JsonObject From {{"status_cd", "0"}, {"status_desc", description}, {"Error", list}}.ToJsonString(Plain)
    End Function

    Private Shared Function ErrorItem(code As String, message As String) As JsonObject
        Return New JsonObject From {{"ErrorCode", code}, {"ErrorMessage", message}}
    End Function

    Private Shared Sub Fail(errors As List(Of KeyValuePair(Of String, String)), code As String, message As String)
        errors.Add(New KeyValuePair(Of String, String)(code, message))
    End Sub

    ' Field access is case-insensitive (the request mixes "Gstin" and "gstin"); a missing field reads as "".
    Private Shared Function Obj(parent As JsonNode, name As String) As JsonObject
        Dim node = TryCast(parent?(name), JsonObject)
        Return If(node, New JsonObject)
    End Function

    Private Shared Function Text(parent As JsonNode, name As String) As String
        Dim node = TryCast(parent, JsonObject)?(name)
        If node Is Nothing Then Return ""
        Dim value = TryCast(node, JsonValue)
        If value Is Nothing Then Return node.ToJsonString(Plain)
        Dim s As String = Nothing
        If value.TryGetValue(s) Then Return s.Trim()
        Return value.ToJsonString(Plain)
    End Function

    ' Amounts may come as JSON numbers or as numeric strings; a missing one is 0.
    Private Shared Function Amount(parent As JsonNode, name As String, Optional errors As List(Of KeyValuePair(Of String, String)) = Nothing, Optional at As String = "") As Decimal
        Dim t = Text(parent, name)
        If t = "" Or t = "null" Then Return 0D
        Dim d As Decimal
        If Decimal.TryParse(t, NumberStyles.Float, CultureInfo.InvariantCulture, d) Then Return d
        If errors IsNot Nothing Then Fail(errors, at & name, name & " '" & t & "' is not a number")
        Return 0D
    End Function

End Class
