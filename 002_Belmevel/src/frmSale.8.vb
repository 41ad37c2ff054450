' Requests a UPI QR code from the bank's merchant API for the unsynced sale bills that carry a
' given GST voucher number, and keeps the bank's reply. GetQrICICIBank loads merchant and terminal
' IDs from TPSettings first, because both go into every payload and into the request URL. For each
' matching Sale1 row it serializes a JSON payload, RSA-encrypts it with the key file, posts it,
' decrypts the reply with the pfx certificate, replaces the ICICIQRCode row for that transaction
' ID and then sets SyncMark on the sale. The checkbox handler only moves focus.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports ESPL.Business_Logic_Layer
Imports System.Net.Sockets
Imports System.Drawing.Printing
Imports System.Runtime.InteropServices
Imports System.Data.Odbc
Imports System.Security.Cryptography.X509Certificates
Imports System.Windows.Forms.VisualStyles.VisualStyleElement
Imports System.Net.Http
Imports System.Text
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq
Imports AxMSWinsockLib
Imports System.Data.SqlClient
Imports QRCoder
Partial Public Class frmSale
    Inherits System.Windows.Forms.Form

    Public Sub GetQrICICIBank(ByVal lGstVno As String)
        Try
            Dim merchantId As String = ""
            Dim terminalId As String = ""
            ' This template is rebuilt only when a reply parses, so the template value itself is
            ' never stored.
            Dim BasicQR As String = "upi://pay?pa=BELMEVEL1210@icici&pn=BELMEVEL SOFTWARES PRIVATE LIMITED&tr=EZY123456789012&am=10&cu=INR&mc=5411"
            Dim amount As String = ""
            Dim jsonString As String = ""
            Dim encryptedData As String = ""
            Dim dt As New DataTable
            Dim reader As SqlDataReader

            ' Both paths are relative to the application's base directory: the text key file
            ' encrypts the request and the pfx decrypts the reply.
            Dim ApiKeyFilePath As String = AppDomain.CurrentDomain.BaseDirectory & "ICICI\ICICIapikey.txt"
            Dim ResProFilePath As String = AppDomain.CurrentDomain.BaseDirectory & "BelmevelSoftwares\belmevelsoftwareKey.pfx" & ""
            Dim ResProFilePassword As String = "YOUR_PFX_PASSWORD"



            ' Only the first matching settings row is read; with none, both IDs stay empty and
            ' requests still go out, with blank IDs and a URL ending in "/".
            gStrSql = "SELECT * FROM TPSettings WITH(NOLOCK) WHERE UPPER(tpname) = 'ICICIBANKQR'"
            reader = gClsDA.GetRecords(gStrSql)
            If reader.HasRows Then
                reader.Read()
                merchantId = reader("UserID").ToString()
                terminalId = reader("Pword").ToString()
            End If
            reader.Close()

            ' Rows already marked, or with another vtype, are skipped. Each remaining row gets its
            ' own request. The amount is cast to two decimals, so 150.5 is sent as "150.50".
            gStrSql = "select vno,vdt,vtype,GSTVno,Convert(decimal(18,2),BillAmt) as BillAmt from Sale1 with(nolock) where vtype = 'SB' and ISNULL(SyncMark,'')='' and gstvno = '" & Replace(lGstVno, "'", "''") & "' order by vdt desc"
            dt = gClsDA.GetRecordsGrid(gStrSql).Tables(0)
            If (dt.Rows.Count > 0) Then
                For Each dr As DataRow In dt.Rows
                    amount = dr("BillAmt").ToString().Trim()


                    ' The GST voucher number becomes merchantTranId, so the bank sees one
                    ' transaction ID per bill; posting the same bill again draws the duplicate
                    ' reply handled below.
                    Dim data = New Dictionary(Of String, Object) From {
                    {"amount", dr("BillAmt").ToString().Trim()},
                    {"merchantId", merchantId},
                    {"terminalId", terminalId},
                    {"merchantTranId", dr("GSTVno").ToString().Trim()},
                    {"billNumber", "callbackSuccessful"}
                }

                    jsonString = JsonConvert.SerializeObject(data)
                    Dim result = RSAEncryption.EncryptRSA(jsonString, ApiKeyFilePath)
                    encryptedData = result


                    ' A fresh client is built and disposed for every row, so headers are added
                    ' once per request.
                    Using client = New HttpClient()

                        Try
                            client.DefaultRequestHeaders.Accept.Add(New System.Net.Http.Headers.MediaTypeWithQualityHeaderValue("*/*"))
                            client.DefaultRequestHeaders.AcceptEncoding.Add(New System.Net.Http.Headers.StringWithQualityHeaderValue("*"))
                            client.DefaultRequestHeaders.AcceptLanguage.Add(New System.Net.Http.Headers.StringWithQualityHeaderValue("en-US"))
                            client.DefaultRequestHeaders.AcceptLanguage.Add(New System.Net.Http.Headers.StringWithQualityHeaderValue("en", 0.8))
                            client.DefaultRequestHeaders.AcceptLanguage.Add(New System.Net.Http.Headers.StringWithQualityHeaderValue("hi", 0.6))
                            client.DefaultRequestHeaders.Add("Cache-Control", "no-cache")
                            client.DefaultRequestHeaders.Connection.Add("keep-alive")
                            client.DefaultRequestHeaders.Add("apikey", "YOUR_API_KEY")
                            client.DefaultRequestHeaders.UserAgent.ParseAdd("Mozilla/5.0 (Windows NT 6.3; WOW64) AppleWebKit/537.36 (KHTML, like Gecko) Chrome/54.0.2840.71 Safari/537.36")
                            Dim iciciContent As StringContent = New StringContent(encryptedData, System.Text.Encoding.UTF8, "text/plain")
                            ' Result waits synchronously, so a network failure surfaces wrapped in
                            ' an AggregateException, which the second Catch below matches.
                            Dim iciciResponse As HttpResponseMessage = client.PostAsync("https://apibankingone.icicibank.com/api/MerchantAPI/UPI/v0/QR/" & merchantId, iciciContent).Result 'Live

                            If iciciResponse.IsSuccessStatusCode Then
                                Dim ResultStr As String = iciciResponse.Content.ReadAsStringAsync().Result
                                ' An empty decrypted reply writes nothing, but the sale is still
                                ' marked further down.
                                Dim ResultStr1 = RSADecryption.DecryptRSA(ResultStr, ResProFilePath, ResProFilePassword)
                                If Not String.IsNullOrWhiteSpace(ResultStr1) Then
                                    ' A duplicate reply is not parsed, so no QR row is stored for
                                    ' that bill.
                                    If Not ResultStr1.Contains("Duplicate Merchant Transaction ID") Then
                                        Dim objJSON As JObject = JObject.Parse(ResultStr1)

                                        ' Each key is read directly; if one is absent the
                                        ' exception leaves the loop through the outer Catch, so
                                        ' later rows are not processed and this sale stays
                                        ' unmarked.
                                        Dim merchantID1 As String = objJSON("merchantId").ToString().Trim()
                                        Dim success As String = objJSON("success").ToString().Trim()
                                        Dim refId As String = objJSON("refId").ToString().Trim()
                                        Dim terminalID1 As String = objJSON("terminalId").ToString().Trim()
                                        Dim message = objJSON("message").ToString().Trim()
                                        Dim merchantTranId As String = objJSON("merchantTranId").ToString().Trim()

                                        ' With refId "R1", amount "150.50" and terminal "T1", the
                                        ' string ends "&tr=R1&am=150.50&cu=INR&mc=T1"; the
                                        ' terminal ID fills the mc field.
                                        BasicQR = "upi://pay?pa=BELMEVEL1210@icici&pn=BELMEVEL SOFTWARES PRIVATE LIMITED&tr=" & refId & "&am=" & dr("BillAmt").ToString().Trim() & "&cu=INR&mc=" & terminalID1

                                        ' Deleting any earlier row before inserting keeps at most
                                        ' one stored QR per transaction ID.
                                        reader = gClsDA.GetRecords("select * from ICICIQRCode with(nolock) where merchantTranId = '" & Replace(merchantTranId.Trim, "'", "''") & "'")
                                        If (reader.HasRows) Then
                                            gStrSql = "delete from ICICIQRCode where merchantTranId = '" & Replace(merchantTranId.Trim, "'", "''") & "'"
                                            GeneralProcedures.ExecuteBCA("A", gStrSql, 0)
                                        End If
                                        reader.Close()

                                        ' LogDate takes the UTC date while mTime takes local time,
                                        ' e.g. "14:05 PM". PayLoad keeps the plain JSON, not the
                                        ' encrypted body.
                                        gStrSql = "insert into ICICIQRCode (merchantId,success,refId,terminalId,message," & "merchantTranId,LogDate,mTime,QrString,PayLoad) values ('" & Replace(merchantID1.Trim, "'", "''") & "','" & Replace(success.Trim, "'", "''") & "','" & Replace(refId.Trim, "'", "''") & "','" & Replace(terminalID1.Trim, "'", "''") & "'," &
                                        "'" & Replace(message.Trim, "'", "''") & "','" & Replace(merchantTranId.Trim, "'", "''") & "','" & Date.UtcNow.ToString("dd-MMM-yyyy") & "','" & DateTime.Now.ToString("HH:mm tt") & "','" & Replace(BasicQR, "'", "''") & "','" & Replace(jsonString, "'", "''") & "')"
                                        GeneralProcedures.ExecuteBCA("A", gStrSql, 0)

                                    End If
                                End If

                            End If

                            ' This runs after any success status response, including
                            ' duplicate-ID replies. Such a
                            ' sale then drops out of the unsynced query above.
                            If iciciResponse.IsSuccessStatusCode Then
                                ' The update matches on GSTVno alone, so every Sale1 row with that
                                ' number is marked, whatever its vtype.
                                gStrSql = "update Sale1 set SyncMark = '#' where GSTVno = '" & Replace(dr("GSTVno").ToString().Trim(), "'", "''") & "'"
                                GeneralProcedures.ExecuteBCA("A", gStrSql, 0)
                            End If

                        Catch ex As HttpRequestException
                            ' A failed request leaves SyncMark empty, so the bill is selected
                            ' again on the next call.
                            Continue For
                        Catch ex As AggregateException When TypeOf ex.InnerException Is HttpRequestException
                            Continue For
                        End Try
                    End Using
                Next
            End If

        Catch ex As SqlException
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Clicking the inclusive checkbox only returns focus to the date control.
    ''' </summary>
    Private Sub chkInclusive_Click(ByVal sender As Object, ByVal e As EventArgs) Handles chkInclusive.Click
        dtDate.Focus()
    End Sub

End Class
