' Stand-in for the bank's QR request (see Program.vb). The body is the JSON request (amount,
' merchantId, terminalId, merchantTranId, billNumber) encrypted with the bank's public key (RSA,
' PKCS#1 v1.5, Base64); the answer is the JSON reply (response, merchantId, terminalId, success,
' message, merchantTranId, refId) encrypted the same way with the merchant's public key. Both key
' pairs were made for this stand-in: Keys/bank-private-key.pem and Keys/merchant-public-cert.pem here,
' their other halves ICICI\ICICIapikey.txt and BelmevelSoftwares\belmevelsoftwareKey.pfx beside Belmevel.
' A merchant transaction id is registered once per merchant (qr-requests.json in the data folder) with
' the bank reference (refId) the payer's UPI app quotes; a second request for it is refused as a duplicate.
Public Class UpiQr

    Private Class QrRequest
        Public Property RefId As String
        Public Property Amount As String
        Public Property TerminalId As String
        Public Property Time As String
    End Class

    Private ReadOnly mBankKey As RSA
    Private ReadOnly mMerchantKey As RSA
    Private ReadOnly mStoreFile As String
    Private ReadOnly mIssued As Dictionary(Of String, QrRequest)
    Private ReadOnly mLock As New Object

    Public Sub New(keyFolder As String, storeFile As String)
        mBankKey = RSA.Create()
        mBankKey.ImportFromPem(File.ReadAllText(Path.Combine(keyFolder, "bank-private-key.pem")))
        mMerchantKey = X509CertificateLoader.LoadCertificateFromFile(Path.Combine(keyFolder, "merchant-public-cert.pem")).GetRSAPublicKey()
        mStoreFile = storeFile
        If File.Exists(storeFile) Then
            mIssued = JsonSerializer.Deserialize(Of Dictionary(Of String, QrRequest))(File.ReadAllText(storeFile))
        Else
            mIssued = New Dictionary(Of String, QrRequest)
        End If
    End Sub

    ''' <summary>Handles one QR request for the merchant named in the address; status gets the HTTP status.</summary>
    Public Function Request(merchantId As String, body As String, ByRef status As Integer) As String
        Dim doc As JsonObject
        Try
            Dim plain = mBankKey.Decrypt(Convert.FromBase64String(body.Trim()), RSAEncryptionPadding.Pkcs1)
            doc = TryCast(JsonNode.Parse(Encoding.UTF8.GetString(plain)), JsonObject)
        Catch ex As Exception
            status = 400
            Return "Request is not a JSON object encrypted with the bank's key: " & ex.Message
        End Try
        If doc Is Nothing Then
            status = 400
            Return "Request is not a JSON object"
        End If
        status = 200
        Dim terminalId = Text(doc, "terminalId"), tranId = Text(doc, "merchantTranId"), amountText = Text(doc, "amount")
        Dim amount As Decimal
        If Text(doc, "merchantId") <> merchantId Then Return Reply("5001", merchantId, terminalId, tranId, "", "Invalid Merchant ID")
        If terminalId = "" Then Return Reply("5002", merchantId, terminalId, tranId, "", "Invalid Terminal ID")
        If tranId = "" Then Return Reply("5003", merchantId, terminalId, tranId, "", "Invalid Merchant Transaction ID")
        If Not Decimal.TryParse(amountText, NumberStyles.AllowDecimalPoint, CultureInfo.InvariantCulture, amount) OrElse amount <= 0 OrElse Decimal.Round(amount, 2) <> amount Then
            Return Reply("5004", merchantId, terminalId, tranId, "", "Invalid Amount")
        End If
        Dim refId As String
        SyncLock mLock
            If mIssued.ContainsKey(merchantId & "|" & tranId) Then Return Reply("5005", merchantId, terminalId, tranId, "", "Duplicate Merchant Transaction ID")
            refId = DateTime.Now.ToString("yyMMdd") & (mIssued.Count + 1).ToString("000000")
            mIssued(merchantId & "|" & tranId) = New QrRequest With {.RefId = refId, .Amount = amountText, .TerminalId = terminalId, .Time = DateTime.Now.ToString("yyyy-MM-dd HH:mm:ss", CultureInfo.InvariantCulture)}
            Dim temp = mStoreFile & ".tmp"
            File.WriteAllText(temp, JsonSerializer.Serialize(mIssued, New JsonSerializerOptions With {.WriteIndented = True}))
            File.Move(temp, mStoreFile, True)
        End SyncLock
        Return Reply("0", merchantId, terminalId, tranId, refId, "Transaction Successful")
    End Function

    Private Function Reply(code As String, merchantId As String, terminalId As String, tranId As String, refId As String, message As String) As String
        Dim answer As New JsonObject From {
            {"response", code}, {"merchantId", merchantId}, {"terminalId", terminalId}, {"success", If(code = "0", "true", "false")},
            {"message", message}, {"merchantTranId", tranId}, {"refId", refId}}
        Return Convert.ToBase64String(mMerchantKey.Encrypt(Encoding.UTF8.GetBytes(answer.ToJsonString()), RSAEncryptionPadding.Pkcs1))
    End Function

    Private Shared Function Text(doc As JsonObject, name As String) As String
        Dim node = doc(name)
        If node Is Nothing Then Return ""
        Return If(node.GetValueKind() = JsonValueKind.String, node.GetValue(Of String)(), node.ToJsonString()).Trim()
    End Function

End Class
