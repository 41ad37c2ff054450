Imports System.Data.SqlClient
Imports System.IO
Imports System.Net
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq

Partial Public Class frmEInvoice
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Uploads each ticked invoice in GridInv to the GST e-invoice service and records the outcome
    ''' per voucher in the EInvoice table. For each ticked row it first compares the grid's invoice
    ''' value with Sale1 and logs 'Amt Mismatch' instead of uploading when they differ; otherwise it
    ''' calls EINVOCIEJsonGSTCAFFE and, when that returns True, builds a JSON document by hand from
    ''' the tables named by mTmpUploadEInv, mTmpUploadItemsEINVOICE, mTmpUploadItemsVatEINVOICE and
    ''' mTmpUploadBuyer. The document is posted through methodRequestGSTCAFFE, and the request and
    ''' reply are logged to files. The reply decides whether a success, duplicate-IRN or error row
    ''' replaces the voucher's EInvoice row, and what uploadmsg zzTmpUploadEINVOICE gets. Staging
    ''' rows are filtered by Sysip = gMachineName, the upload tables are dropped before each voucher
    ''' and again in Finally, and FillINVOICE reloads the grid at the end.
    ''' </summary>
    Private Sub UploadDataGSTCAFFE()
        Dim myJson As String = ""
        Dim myJson1 As String = ""
        Dim myJson2 As String = ""
        Dim myJson3 As String = ""
        Dim myJson4 As String = ""
        Dim myJson5 As String = ""
        Dim myJsonMain As String = ""
        Dim Cnt As Integer
        Dim GSTvno As String = ""
        Dim jsonArray As JArray
        Dim dt As New DataTable
        Dim dt1Items As New DataTable
        Dim dt2buyer As New DataTable
        Dim dt3Control As New DataTable
        Dim dt4 As New DataTable
        Dim dt5 As New DataTable
        Dim lRow As Integer
        Dim DocTable As Integer = 1
        Dim ok As Boolean
        Dim myBuyerDtls As String = ""
        Dim mlocVoucher As String = ""
        Dim mySupplierDtls As String = ""
        Dim myItemDtls As String = ""
        Dim mlocCode As String = ""
        Dim mlocPartyName As String = ""
        Dim myFILLGridAckNo As String = ""
        Dim myitem As String = ""
        Dim myValueDtls As String = ""
        Dim myTransDtlsGSTCAFFE As String = ""
        Dim mydocDtls As String = ""
        Dim myRefDtls As String = ""
        Dim myErrordetailsDtls As DataTable = New DataTable
        Dim ResError As String = ""
        Dim StatusResponse As String = ""
        Dim AckNo As String = ""
        Dim AckDt As String = ""
        Dim Irn1 As String = ""
        Dim SignedInvoice As String = ""
        Dim SignedQrCode As String = ""
        Dim mlocStatusErr As String = ""
        Dim mlocBuyerCode As String = ""
        Dim myConsignorDtls As String = ""
        Dim mlocTransportName As String = ""
        Dim mlocTRPT_GSTNO As String = ""
        Dim mlocTransportDocNo As String = ""
        Dim strResponse As String = ""
        Dim mlocAcno As String = ""

        Dim objWebClient As New WebClient()

        Dim mysqlRd As SqlDataReader
        Dim myFILLGridBillAmt As String = ""
        Dim myFILLGridvno As Long
        Dim myFILLGridvDate As String = ""
        Dim myFILLGridvType As String = ""

        Dim myTmpDT As New DataTable

        Application.DoEvents()
        ' Val turns the label text into a number, so an empty or non-numeric label gives 0 and the
        ' upload ends before the progress bar is shown. Cnt is also the loop bound, so it must
        ' match the grid's row count.
        Cnt = Val(Me.lblTotalRec.Text)
        If Cnt = 0 Then Exit Sub
        ShowHideMessage(True, "Uploading data please wait !!!")
        ProgressBar1.Visible = True
        ProgressBar1.Minimum = 0
        ProgressBar1.Maximum = Cnt

        Try
            For lRow = 0 To Cnt - 1
                ' The bar moves one step for every grid row, ticked or not, so with Maximum = Cnt
                ' it ends exactly full.
                Me.ProgressBar1.Value += 1
                If Me.GridInv.Item("Tag", lRow).Value = True Then
                    Me.GridInv.Rows(lRow).DefaultCellStyle.ForeColor = Color.Green
                    Me.GridInv.Rows(lRow).DefaultCellStyle.SelectionForeColor = Color.Green
                    ' GSTvno is set only for ticked rows and is already wrapped in single quotes,
                    ' so it can be spliced straight into the "= " and "in (...)" clauses below.
                    ' For example, invoice 123 becomes '123'.
                    GSTvno = "'" & Me.GridInv.Item("invoiceNo", lRow).Value.ToString & "'"
                    myFILLGridBillAmt = Me.GridInv.Item("invoiceValue", lRow).Value.ToString
                    myFILLGridvno = Me.GridInv.Item("Vno", lRow).Value
                    myFILLGridvType = Me.GridInv.Item("Vtype", lRow).Value
                    myFILLGridvDate = Format(CDate(Me.GridInv.Item("invoiceDate", lRow).Value), "dd-MMM-yy")
                End If
                ' Unticked rows leave GSTvno empty, because it is reset at the label after each
                ' processed row, so they fall through without any database work.
                If GSTvno <> "" Then
                    Try
                        ' Earlier upload tables are dropped so the next call can build them fresh.
                        ' Errors are swallowed because the tables may not exist yet.
                        gda.InsertUpdateDeleteRecord("drop table " & mTmpUploadEInv & ", " & mTmpUploadBuyer & "," & mTmpUploadItemsEINVOICE & "," & mTmpUploadItemsVatEINVOICE)
                    Catch ex As Exception

                    End Try
                    ' A Sale1 row with this type and GST number but a different BillAmt means the
                    ' grid total is out of date. That voucher is marked 'Amt Mismatch' in EInvoice
                    ' and in the staging table, and it is not uploaded.
                    mysqlRd = gda.GetRecords("Select vno from Sale1 with(nolock) where VTYPE='" & myFILLGridvType & "' AND GStvno = " & GSTvno & " and BillAmt <> " & myFILLGridBillAmt)
                    If mysqlRd.HasRows Then
                        mysqlRd.Read()
                        gda.InsertUpdateDeleteRecord("insert into EInvoice(Vtype,Vno,Vdt,GSTVno,uploadmsg)  select vtyp,vno,vdt,gstvno,'Amt Mismatch' from zzTmpUploadEINVOICE  where Gstvno in (" & GSTvno & ") and Sysip='" & gMachineName & "' group by vtyp,vno,vdt,GSTNo,gstvno")
                        gda.InsertUpdateDeleteRecord("update  zzTmpUploadEINVOICE   set uploadmsg='Amt Mismatch'  where GStvno in (" & GSTvno & ") and Sysip='" & gMachineName & "'")
                    Else
                        mysqlRd.Close()
                        ' The upload tables are read only when this returns True. The pickers'
                        ' dates are passed as dd-MMM-yy strings together with the quoted GSTvno.
                        ok = EINVOCIEJsonGSTCAFFE(Format(dtpFrom.Value, "dd-MMM-yy"), Format(dtpTo.Value, "dd-MMM-yy"), GSTvno)
                        If ok = True Then

                            ' The header table is serialised and reparsed as a JArray so each
                            ' row's columns can be read by name. There is one document per row.
                            dt = gda.GetDataTable("select   *  from " & mTmpUploadEInv & "")
                            myJson = JsonConvert.SerializeObject(dt)
                            jsonArray = JArray.Parse(myJson)
                            myJson = String.Empty
                            dt.Dispose()

                            For n As Integer = 0 To jsonArray.Count - 1

                                Dim myTransDtlsGSTCAFFE_details As New TranDtlsGSTCAFFE
                                ' Every document is sent with reverse charge "N" and supply type
                                ' "B2B".
                                myTransDtlsGSTCAFFE_details.RegRev = "N"
                                myTransDtlsGSTCAFFE_details.SupplyType = "B2B"
                                myTransDtlsGSTCAFFE = JsonConvert.SerializeObject(myTransDtlsGSTCAFFE_details)


                                Dim mydocDtls_details As New DocDtls
                                mydocDtls_details.Typ = jsonArray(n)("DocumentType").ToString
                                mydocDtls_details.No = jsonArray(n)("DocumentNumber").ToString
                                mydocDtls_details.Dt = jsonArray(n)("DocumentDate").ToString
                                mydocDtls = JsonConvert.SerializeObject(mydocDtls_details)

                                mlocVoucher = jsonArray(n)("DocumentNumber").ToString
                                mlocCode = jsonArray(n)("Code").ToString
                                mlocPartyName = jsonArray(n)("LegalName").ToString
                                mlocBuyerCode = jsonArray(n)("BillToCode").ToString
                                mlocTransportName = jsonArray(n)("Trfac").ToString
                                mlocTRPT_GSTNO = jsonArray(n)("sacno").ToString
                                mlocTransportDocNo = jsonArray(n)("contactperson2").ToString

                                dt1Items = gda.GetDataTable("select * from " & mTmpUploadItemsEINVOICE & " where GSTvno ='" & mlocVoucher & "'")
                                ' The GSTvno column is used only to filter the rows, so it is
                                ' removed before the items become ItemDetails.
                                dt1Items.Columns.Remove("GSTvno")
                                myJson1 = JsonConvert.SerializeObject(dt1Items)

                                dt4 = gda.GetDataTable("select * from " & mTmpUploadItemsVatEINVOICE & " where GSTvno ='" & mlocVoucher & "'")
                                dt4.Columns.Remove("GSTvno")
                                myJson4 = JsonConvert.SerializeObject(dt4)
                                ' Stripping the brackets turns a one-row array such as [{"a":1}]
                                ' into the single object {"a":1}. The buyer and supplier JSON
                                ' below are flattened the same way.
                                myJson4 = myJson4.Replace("[", "")
                                myJson4 = myJson4.Replace("]", "")


                                ' Code is concatenated without quotes, so it is compared as a
                                ' number.
                                dt2buyer = gda.GetDataTable("select address2,gstin,LegalName,Address1,Location,Pincode,PlaceofSupply,State from " & mTmpUploadBuyer & " where Code =" & mlocCode & "")

                                myJson2 = JsonConvert.SerializeObject(dt2buyer)
                                myJson2 = myJson2.Replace("[", "")
                                myJson2 = myJson2.Replace("]", "")

                                ' Supplier details come from the control table, with Location,
                                ' Pincode and State fixed as literals in the query rather than
                                ' read from data.
                                dt3Control = gda.GetDataTable("select GSTNo as Gstin,compname1 as LegalName,address as Address1,'New Delhi' as Location,'110063' as Pincode,'07' as State from control c")
                                myJson3 = JsonConvert.SerializeObject(dt3Control)
                                myJson3 = myJson3.Replace("[", "")
                                myJson3 = myJson3.Replace("]", "")

                                ' A row with an empty document number adds nothing to the request.
                                ' myConsignorDtls stays empty in this method, so nothing is
                                ' inserted between BuyerDetails and ItemDetails.
                                If mlocVoucher <> "" And myJson1 <> "" Then
                                    myJsonMain = myJsonMain & "{""DocumentNumber"":""" & mlocVoucher & """,""DocumentDate"":""" & mydocDtls_details.Dt & """,""DocumentType"":""" & mydocDtls_details.Typ & """,""TransactionDetails"":" & myTransDtlsGSTCAFFE & ",""SupplierDetails"":" & myJson3 & ",""BuyerDetails"":" & myJson2 & "," & myConsignorDtls & """ItemDetails"":" & myJson1 & ",""ValueDetails"":" & myJson4 & "}},"
                                End If

                                ' The per-document tables and strings are cleared so that values
                                ' from one header row cannot leak into the next document.
                                dt1Items.Dispose()
                                dt2buyer.Dispose()
                                dt3Control.Dispose()
                                dt4.Dispose()
                                dt5.Dispose()
                                myJson = ""
                                myJson1 = ""
                                mlocVoucher = ""
                                myJson2 = ""
                                myJson3 = ""
                                myJson4 = ""
                                myTransDtlsGSTCAFFE = ""
                                mydocDtls = ""
                                myJson5 = ""
                                myRefDtls = ""
                                mlocCode = ""
                                mlocPartyName = ""
                                mlocBuyerCode = "0"
                                mlocTransportName = ""
                                mlocTRPT_GSTNO = ""
                                myConsignorDtls = ""
                                mlocTransportDocNo = ""

                            Next

                            If myJsonMain <> "" Then
                                ' Each document is appended ending with "}},". Cutting the last
                                ' two characters removes the "}," and leaves the closing brace of
                                ' the document object.
                                myJsonMain = myJsonMain.Substring(0, myJsonMain.Length - 2)
                                myJsonMain = "" & myJsonMain & ""

                                ' mStrResponse is a class member, not a local, and CheckStatusErr
                                ' and the parsing below read the reply from it.
                                mStrResponse = methodRequestGSTCAFFE(mUrl_EINVOICEGSTCAFFE, myJsonMain, "POST", "")
                                ' The request and the reply are each written to a timestamped file
                                ' under ErrLog before the reply is examined, so both are kept even
                                ' if parsing fails.
                                WriteTextFile("E-Invoice_" & Now.ToString("ddMMyyHHmmssff") & ".txt", myJsonMain, "ErrLog")
                                WriteTextFile("E-Invoice_Gov_Response_" & Now.ToString("ddMMyyHHmmssff") & ".txt", mStrResponse, "ErrLog")

                                ' When CheckStatusErr reports a failure, the raw reply is saved
                                ' under a name that carries mStatusCode. The voucher's EInvoice
                                ' row is then replaced by one with Status '0' and the message
                                ' 'error code <code>'.
                                If CheckStatusErr() Then
                                    CreateTextFile("EINVOICE" & mStatusCode.ToString() & ".txt", mStrResponse, "ErrLog")
                                    myJsonMain = String.Empty
                                    gda.InsertUpdateDeleteRecord("delete  from EInvoice   where GStvno = " & GSTvno)
                                    myitem = "insert into Einvoice(Vtype,Vno,Vdt,GSTVno,Acno,GSTNo,Name,Amt,Amt01,Taxamt,CgstAmt,  SgstAmt,IgstAmt,CessAmt,Status,UploadMsg,AckNo,AckDt,Irn,SignedInvoice,SignedQRCode) select vtyp,vno,vdt,gstvno,code,GSTNo,PartyName,amt,amt01,taxamt,cgsttax,SGSTTax,igsttax,Sum(gstcessamt) As gstcessamt,'0','error code " & mStatusCode & "',  '','','','','' from zzTmpUploadEINVOICE where Gstvno = (" & GSTvno & ") and Sysip='" & gMachineName & "'   group by vtyp,vno,vdt,GSTNo,gstvno,code,PartyName,amt,amt01,taxamt,cgsttax,SGSTTax,igsttax"
                                    gda.InsertUpdateDeleteRecord(myitem)
                                Else
                                    myJsonMain = String.Empty
                                    ' DirectCast makes any reply that is not a JSON object raise
                                    ' an exception, which the outer handlers log.
                                    Dim Json_Response As JObject = DirectCast(JsonConvert.DeserializeObject(mStrResponse), JObject)

                                    If Not Json_Response Is Nothing Then

                                        StatusResponse = CStr(Json_Response.GetValue("status_cd"))
                                        myFILLGridAckNo = ""

                                        ' status_cd "1" marks success. The acknowledgement number,
                                        ' date, IRN and signed payloads are then taken from
                                        ' response_data.
                                        If NullToString(StatusResponse) = "1" Then
                                            myFILLGridAckNo = CStr(Json_Response.GetValue("response_data")("ExtractedSignedInvoiceData")("DocDtls")("No"))
                                            ResError = CStr(Json_Response.GetValue("response_data")("Status"))
                                            AckNo = CStr(Json_Response.GetValue("response_data")("AckNo"))
                                            AckDt = CStr(Json_Response.GetValue("response_data")("AckDt"))
                                            Irn1 = CStr(Json_Response.GetValue("response_data")("Irn"))
                                            SignedInvoice = CStr(Json_Response.GetValue("response_data")("SignedInvoice"))
                                            SignedQrCode = CStr(Json_Response.GetValue("response_data")("SignedQrCode"))
                                            ' The row to replace is keyed on the document number
                                            ' echoed back in the signed invoice's DocDtls.No. That
                                            ' value is unquoted, so it is wrapped in quotes and
                                            ' escaped here.
                                            gda.InsertUpdateDeleteRecord("delete  from EInvoice   where GStvno = '" & EscapeSqlLiteral(myFILLGridAckNo) & "'")
                                            ' Grouping by the header columns collapses the
                                            ' item-level staging rows into one EInvoice row per
                                            ' voucher, with gstcessamt summed across the items.
                                            ' MachineName records gHostName.
                                            myitem = "insert into einvoice(Vtype,Vno,Vdt,GSTVno,Acno,GSTNo,Name,Amt,Amt01,Taxamt,CgstAmt,  SgstAmt,IgstAmt,CessAmt,Status,UploadMsg,AckNo,AckDt,Irn,SignedInvoice,SignedQRCode,MachineName) select vtyp,vno,vdt,gstvno,code,GSTNo,PartyName,amt,amt01,taxamt,cgsttax,SGSTTax,igsttax,Sum(gstcessamt) As gstcessamt,'" & EscapeSqlLiteral(StatusResponse) & "','" & EscapeSqlLiteral(ResError) & "',  '" & EscapeSqlLiteral(AckNo) & "','" & EscapeSqlLiteral(AckDt) & "','" & EscapeSqlLiteral(Irn1) & "','" & EscapeSqlLiteral(SignedInvoice) & "','" & EscapeSqlLiteral(SignedQrCode) & "','" & gHostName & "' from zzTmpUploadEINVOICE where Gstvno = ('" & EscapeSqlLiteral(myFILLGridAckNo) & "') and Sysip='" & gMachineName & "'   group by vtyp,vno,vdt,GSTNo,gstvno,code,PartyName,amt,amt01,taxamt,cgsttax,SGSTTax,igsttax"
                                            gda.InsertUpdateDeleteRecord(myitem)
                                            gda.InsertUpdateDeleteRecord("update  zzTmpUploadEINVOICE set uploadmsg='" & EscapeSqlLiteral(ResError) & "'  where GStvno = '" & EscapeSqlLiteral(myFILLGridAckNo) & "' and Sysip='" & gMachineName & "'")
                                            myJson = ""
                                            mlocAcno = ""
                                        Else
                                            If myFILLGridAckNo = "" Then
                                                ' On failure, every ErrorMessage in the "Error"
                                                ' array is joined with a trailing comma; for
                                                ' example, messages A and B give "A,B,".
                                                jsonArray = DirectCast(Json_Response.GetValue("Error"), JArray)

                                                mlocStatusErr = ""
                                                For n As Integer = 0 To jsonArray.Count - 1
                                                    mlocStatusErr = mlocStatusErr & CStr(jsonArray(n)("ErrorMessage")) & ","
                                                Next

                                                ' Single quotes are removed because mlocStatusErr is
                                                ' later spliced unescaped into SQL string literals.
                                                mlocStatusErr = mlocStatusErr.Replace("'", "")

                                                ' A duplicate-IRN error means the invoice is already
                                                ' registered. AckNo, AckDt and Irn are read from the
                                                ' first infodtls entry, the row is saved as "ACT"
                                                ' with "MANNUAL" signed fields, and the jump skips
                                                ' the generic error record.
                                                If mlocStatusErr.Contains("Error from IRP Duplicate IRN") Then
                                                    jsonArray = DirectCast(Json_Response.GetValue("infodtls"), JArray)
                                                    AckNo = CStr(jsonArray(0)("Desc")("AckNo"))
                                                    AckDt = CStr(jsonArray(0)("Desc")("AckDt"))
                                                    Irn1 = CStr(jsonArray(0)("Desc")("Irn"))
                                                    myFILLGridAckNo = GSTvno
                                                    ResError = "ACT"
                                                    SignedInvoice = "MANNUAL"
                                                    SignedQrCode = "MANNUAL"
                                                    gda.InsertUpdateDeleteRecord("delete  from EInvoice   where GStvno = " & GSTvno)
                                                    myitem = "insert into Einvoice(Vtype,Vno,Vdt,GSTVno,Acno,GSTNo,Name,Amt,Amt01,Taxamt,CgstAmt,  SgstAmt,IgstAmt,CessAmt,Status,UploadMsg,AckNo,AckDt,Irn,SignedInvoice,SignedQRCode) select vtyp,vno,vdt,gstvno,code,GSTNo,PartyName,amt,amt01,taxamt,cgsttax,SGSTTax,igsttax,Sum(gstcessamt) As gstcessamt,'" & EscapeSqlLiteral(StatusResponse) & "','" & EscapeSqlLiteral(ResError) & "',  '" & EscapeSqlLiteral(AckNo) & "','" & EscapeSqlLiteral(AckDt) & "','" & EscapeSqlLiteral(Irn1) & "','" & EscapeSqlLiteral(SignedInvoice) & "','" & EscapeSqlLiteral(SignedQrCode) & "' from zzTmpUploadEINVOICE where Gstvno = (" & GSTvno & ") and Sysip='" & gMachineName & "'   group by vtyp,vno,vdt,GSTNo,gstvno,code,PartyName,amt,amt01,taxamt,cgsttax,SGSTTax,igsttax"
                                                    gda.InsertUpdateDeleteRecord(myitem)
                                                    gda.InsertUpdateDeleteRecord("update  zzTmpUploadEINVOICE set uploadmsg='" & ResError & "'  where GStvno = " & GSTvno & " and Sysip='" & gMachineName & "'")
                                                    GoTo line
                                                End If

                                                ' Any other failure replaces the voucher's EInvoice
                                                ' row with one that keeps the joined error text as
                                                ' UploadMsg and has empty acknowledgement fields.
                                                gda.InsertUpdateDeleteRecord("delete  from EInvoice   where GStvno = " & GSTvno)
                                                myitem = "insert into Einvoice(Vtype,Vno,Vdt,GSTVno,Acno,GSTNo,Name,Amt,Amt01,Taxamt,CgstAmt,  SgstAmt,IgstAmt,CessAmt,Status,UploadMsg,AckNo,AckDt,Irn,SignedInvoice,SignedQRCode) select vtyp,vno,vdt,gstvno,code,GSTNo,PartyName,amt,amt01,taxamt,cgsttax,SGSTTax,igsttax,Sum(gstcessamt) As gstcessamt,'" & EscapeSqlLiteral(StatusResponse) & "','" & EscapeSqlLiteral(mlocStatusErr) & "',  '','','','','' from zzTmpUploadEINVOICE where Gstvno = (" & GSTvno & ") and Sysip='" & gMachineName & "'   group by vtyp,vno,vdt,GSTNo,gstvno,code,PartyName,amt,amt01,taxamt,cgsttax,SGSTTax,igsttax"
                                                gda.InsertUpdateDeleteRecord(myitem)
                                                gda.InsertUpdateDeleteRecord("update  zzTmpUploadEINVOICE set uploadmsg='" & mlocStatusErr & "'  where GStvno = " & GSTvno & " and Sysip='" & gMachineName & "'")
                                                mlocStatusErr = ""
                                            Else
                                                mlocStatusErr = CStr(jsonArray(0)("InfCd"))
                                                mlocStatusErr = ""
                                            End If
                                        End If
                                        myJson = ""
                                    End If
                                End If

                            End If
                        End If
                    End If
' Clearing GSTvno here stops the next row, if it is unticked, from reusing this voucher. The
' duplicate-IRN path jumps here as well.
line:               GSTvno = ""
                    DocTable += gBatch
                    myFILLGridBillAmt = ""
                End If
            Next lRow

            ' mload is set before FillINVOICE so the grid reload runs with the upload results in
            ' place.
            mload = True
            FillINVOICE()

        Catch ex As SqlException
            Dim lineNum As Integer = 0
            ' The last space-separated part of the stack trace is tried as a line number. It keeps
            ' its leading space, which TryParse accepts, so " 42" gives 42; any other text leaves
            ' lineNum at 0.
            If Integer.TryParse(ex.StackTrace.Substring(ex.StackTrace.LastIndexOf(" "c)), lineNum) Then

            Else
                ' Replace turns the colons in the current date-time text into dots so it can be
                ' used in a file name.
                CreateTextFile("EINVOICEGSTCAFFE_Errlog_" & Replace(Date.Now, ":", ".") & ".txt", ex.Message & vbNewLine & " ErrorLine " & lineNum, "ErrLog")
            End If
            CreateTextFile("EINVOICEGSTCAFFE_Errlog_" & Replace(Date.Now, ":", ".") & ".txt", ex.Message & vbNewLine & " ErrorLine " & lineNum, "ErrLog")
        Catch exIO As IOException

        Catch ex As Exception
            Dim lineNum As Integer = 0
            If Integer.TryParse(ex.StackTrace.Substring(ex.StackTrace.LastIndexOf(" "c)), lineNum) Then

            Else
                lineNum = 0
            End If
            CreateTextFile("EINVOICEGSTCAFFE_Errlog_" & Replace(Date.Now, ":", ".") & ".txt", ex.Message & vbNewLine & " ErrorLine " & lineNum, "ErrLog")
        Finally
            ' Cleanup always runs. The upload tables are dropped again, with errors ignored, and
            ' the message and progress bar are hidden and reset, whether the loop finished or
            ' threw.
            dt.Dispose()
            dt = Nothing
            jsonArray = Nothing
            PictureBox1.Image = Nothing
            Try
                gda.InsertUpdateDeleteRecord("drop table " & mTmpUploadEInv & ", " & mTmpUploadBuyer & "," & mTmpUploadItemsEINVOICE & "," & mTmpUploadItemsVatEINVOICE)
            Catch ex As Exception

            End Try

            ShowHideMessage(False, "Generating Data Please wait...")
            ProgressBar1.Value = 0
            ProgressBar1.Visible = False
        End Try
    End Sub

    ''' <summary>
    ''' Doubles every single quote so the value can sit inside a T-SQL string literal; for example,
    ''' it's becomes it''s. Nothing becomes an empty string, so concatenation never fails.
    ''' </summary>
    Private Shared Function EscapeSqlLiteral(ByVal value As String) As String
        If value Is Nothing Then Return ""
        Return value.Replace("'", "''")
    End Function

End Class
