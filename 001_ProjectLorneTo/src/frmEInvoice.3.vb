Imports System.Data.SqlClient
Imports System.IO
Imports System.Net
Imports System.Text

Partial Public Class frmEInvoice
    Inherits System.Windows.Forms.Form

    Private Sub frmEInvoice_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Server, database and login come from ServerName.txt and ServerDetail.txt beside the
        ' program, read by Belmevel's own login code.
        Using lLogin As New LoginForm
            lLogin.CheckServerDetail()
        End Using
        ' The workstation name as Belmevel's login forms it: it keys zzTmpUploadEINVOICE (Sysip) and
        ' names this workstation's upload tables.
        gHostName = Dns.GetHostName()
        ' The host name's hyphens become "Z", so a host named "SALES-PC-2" gives gMachineName
        ' "SALESZPCZ2". That value is joined unquoted into the upload table names below, and it
        ' also fills the Sysip column.
        gMachineName = Replace(gHostName, "-", "Z")
        Connect()

        mUrl_EINVOICEGSTCAFFE = "https://api.gstcaffe.com/einvoice/generate"
        ' Each workstation gets its own four upload tables. Two machines building uploads at once
        ' therefore never write into the same table.
        mTmpUploadEInv = "zzTmpUploadEInv" & gMachineName
        mTmpUploadBuyer = "zzTmpUploadBuyer" & gMachineName
        mTmpUploadItemsEINVOICE = "zzTmpUploadItemsEINVOICE" & gMachineName
        mTmpUploadItemsVatEINVOICE = "zzTmpUploadItemsVatEINVOICE" & gMachineName
    End Sub

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        FillINVOICE()
    End Sub

    Private Sub btnUpload_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUpload.Click
        UploadDataGSTCAFFE()
    End Sub

    Private Sub ShowHideMessage(ByVal lShow As Boolean, ByVal lMessage As String)
        Label3.Text = If(lShow, lMessage, "")
        Label3.Visible = lShow
        ' DoEvents lets the label repaint now. Without it, the "please wait" text would not show
        ' until the long queries that follow had finished and given the UI thread back.
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' True when the last methodRequestGSTCAFFE call got no answer or an HTTP status other than 2xx.
    ''' </summary>
    Private Function CheckStatusErr() As Boolean
        ' No answer leaves the status at 0, which counts as an error here. For example, 201 gives
        ' False, while 404 or 0 gives True.
        Return mStatusCode < 200 Or mStatusCode > 299
    End Function

    ''' <summary>
    ''' Sends lBody as JSON to lUrl and returns the answer's body; mStatusCode gets the HTTP status
    ''' (0 when no answer came, and the error's text is returned).
    ''' </summary>
    Private Function methodRequestGSTCAFFE(ByVal lUrl As String, ByVal lBody As String, ByVal lMethod As String, ByVal lAuthToken As String) As String
        Dim lRequest As HttpWebRequest
        Dim lResponse As HttpWebResponse
        Dim lBytes As Byte() = Encoding.UTF8.GetBytes(lBody)

        ' The status is reset first so that a call failing before any response reports 0 rather
        ' than the previous call's status.
        mStatusCode = 0
        lRequest = CType(WebRequest.Create(lUrl), HttpWebRequest)
        lRequest.Method = lMethod
        lRequest.ContentType = "application/json"
        lRequest.Accept = "application/json"
        ' The token goes out exactly as given, with no scheme added. An empty token sends no
        ' Authorization header at all.
        If lAuthToken <> "" Then lRequest.Headers.Add("Authorization", lAuthToken)
        Try
            ' The length is counted in UTF-8 bytes, not characters. A body holding "é" is one
            ' character but two bytes, and it has to be set before the request stream opens.
            lRequest.ContentLength = lBytes.Length
            Using lStream As Stream = lRequest.GetRequestStream()
                lStream.Write(lBytes, 0, lBytes.Length)
            End Using
            ' GetResponse throws a WebException for a non-2xx status. The Catch takes the error's
            ' own response so that its status and body are still read below.
            lResponse = CType(lRequest.GetResponse(), HttpWebResponse)
        Catch ex As WebException
            lResponse = TryCast(ex.Response, HttpWebResponse)
            ' With no response at all, such as a name lookup failure or a timeout, the exception
            ' text is returned and mStatusCode stays 0.
            If lResponse Is Nothing Then Return ex.Message
        End Try
        Using lResponse
            mStatusCode = CInt(lResponse.StatusCode)
            Using lReader As New StreamReader(lResponse.GetResponseStream(), Encoding.UTF8)
                Return lReader.ReadToEnd()
            End Using
        End Using
    End Function

    ''' <summary>
    ''' Lists the period's GST sale invoices (series, customer and all/pending/error as chosen) in
    ''' GridInv, through zzTmpUploadEINVOICE, which the upload reads back for this machine.
    ''' </summary>
    Private Sub FillINVOICE()
        Dim lDt As New DataTable
        Dim lTag As New DataColumn("Tag", GetType(Boolean))
        Dim lFilter As String = ""

        ShowHideMessage(True, "Generating Data Please wait...")
        If db.State = ConnectionState.Closed Then Connect()

        ' Only this machine's rows are cleared, so the list holds just this run's invoices. Other
        ' workstations' rows, which have a different Sysip, are left alone.
        Using lCmd As New SqlCommand("delete from zzTmpUploadEINVOICE where Sysip = @Sysip", db)
            lCmd.Parameters.AddWithValue("@Sysip", gMachineName)
            lCmd.ExecuteNonQuery()
        End Using

        ' Only invoices with a GSTIN that are not cancelled ('C') are taken. An empty series means
        ' SB, SR and DN together, and an empty customer code means every customer. The status is
        ' max(UploadMsg) of any EInvoice rows for the same invoice, or '' when none exist.
        Using lCmd As New SqlCommand("insert into zzTmpUploadEINVOICE(Sysip,vtyp,vno,vdt,gstvno,GSTNo,code,PartyName,amt,amt01,taxamt,cgsttax,SGSTTax,igsttax,gstcessamt,uploadmsg) " &
                "select @Sysip,s.Vtype,s.Vno,s.Vdt,s.GSTVno,s.GSTNo,s.Acno,a.Name,s.BillAmt,s.Amt,s.TaxAmt,s.CGSTAmt,s.SGSTAmt,s.IGSTAmt,0," &
                "isnull((select max(e.UploadMsg) from EInvoice e where e.Vtype = s.Vtype and e.Vno = s.Vno and e.Vdt = s.Vdt),'') " &
                "from Sale1 s inner join Acm a on a.Slcd = s.Slcd and a.Code = s.Acno " &
                "where s.Vdt between @From and @To and isnull(s.GSTNo,'') <> '' and isnull(s.Status,'') <> 'C' " &
                "and (s.Vtype = @Series or (@Series = '' and s.Vtype in ('SB','SR','DN'))) and (@CustCode = '' or a.AlterCode = @CustCode)", db)
            lCmd.Parameters.AddWithValue("@Sysip", gMachineName)
            lCmd.Parameters.AddWithValue("@From", dtpFrom.Value.Date)
            lCmd.Parameters.AddWithValue("@To", dtpTo.Value.Date)
            lCmd.Parameters.AddWithValue("@Series", Trim(TxtSeries.Text))
            lCmd.Parameters.AddWithValue("@CustCode", Trim(txtCustCode.Text))
            lCmd.ExecuteNonQuery()
        End Using

        ' Pending drops invoices already marked 'ACT'. Error also drops '' (never sent), leaving
        ' only those with a message. "All" adds no filter.
        If RbPending.Checked Then
            lFilter = " and uploadmsg <> 'ACT'"
        ElseIf RbError.Checked Then
            lFilter = " and uploadmsg <> 'ACT' and uploadmsg <> ''"
        End If
        Using lCmd As New SqlCommand("select vtyp as Vtype,vno as Vno,vdt as invoiceDate,gstvno as invoiceNo,GSTNo,PartyName,amt as invoiceValue,amt01 as Taxable,taxamt as TaxAmt,igsttax as IgstAmt,uploadmsg as Status " &
                "from zzTmpUploadEINVOICE where Sysip = @Sysip" & lFilter & " order by vdt,vtyp,vno", db)
            lCmd.Parameters.AddWithValue("@Sysip", gMachineName)
            Using lDa As New SqlDataAdapter(lCmd)
                lDa.Fill(lDt)
            End Using
        End Using

        ' The Tag column is added after the fill with default False, so every loaded row starts
        ' unticked. SetOrdinal(0) makes it the first grid column, the only one left editable.
        lTag.DefaultValue = False
        lDt.Columns.Add(lTag)
        lTag.SetOrdinal(0)
        GridInv.DataSource = lDt
        For Each lCol As DataGridViewColumn In GridInv.Columns
            lCol.ReadOnly = (lCol.Name <> "Tag")
        Next

        ' The party name is taken from the first row only when a customer code was typed and rows
        ' came back.
        txtCustName.Text = If(Trim(txtCustCode.Text) <> "" And lDt.Rows.Count > 0, NullToString(lDt.Rows(0)("PartyName")), "")
        lblTotalRec.Text = lDt.Rows.Count
        ' Sum over an empty table gives DBNull. NullToString turns that into "" and Val into 0, so
        ' the totals then show as zero.
        lblTotInvAmt.Text = Format(Val(NullToString(lDt.Compute("Sum(invoiceValue)", ""))), gDecPlaces)
        lblTotTaxable.Text = Format(Val(NullToString(lDt.Compute("Sum(Taxable)", ""))), gDecPlaces)
        lblTotTaxAmt.Text = Format(Val(NullToString(lDt.Compute("Sum(TaxAmt)", ""))), gDecPlaces)
        lblTotIgstAmt.Text = Format(Val(NullToString(lDt.Compute("Sum(IgstAmt)", ""))), gDecPlaces)
        ShowHideMessage(False, "")
    End Sub

    ''' <summary>
    ''' Builds this run's four upload tables (document, buyer, items, values) for invoice lGSTvno
    ''' (given quoted, as 'SB-24-1') of the period; True when there is a document to send.
    ''' </summary>
    Private Function EINVOCIEJsonGSTCAFFE(ByVal lFromDate As String, ByVal lToDate As String, ByVal lGSTvno As String) As Boolean
        Dim lFrom As String = " from Sale1 s inner join Acm a on a.Slcd = s.Slcd and a.Code = s.Acno "
        Dim lWhere As String = " where s.GSTVno = @GSTvno and s.Vdt between @From and @To"
        ' SELECT … INTO creates each table, so none of the four may already exist when this runs.
        ' SR maps to CRN, DN to DBN, and any other type to INV. Place of supply is the GSTIN's
        ' first two characters. An HSN starting "99" marks a service. Item value is Amt plus the
        ' three GST amounts, so 1000 + 90 + 90 gives 1180.
        Dim lSql() As String = {
            "select s.GSTVno,case s.Vtype when 'SR' then 'CRN' when 'DN' then 'DBN' else 'INV' end as DocumentType,s.GSTVno as DocumentNumber,convert(varchar(10),s.Vdt,103) as DocumentDate," &
                "s.Acno as Code,a.Name as LegalName,s.Acno as BillToCode,0 as Trfac,'' as sacno,'' as contactperson2 into " & mTmpUploadEInv & lFrom & lWhere,
            "select s.Acno as Code,s.InvAddress1 as address2,s.GSTNo as gstin,case when isnull(s.InvName,'') = '' then a.Name else s.InvName end as LegalName,s.InvAddress as Address1," &
                "isnull(c.Name,'') as Location,isnull(a.Pincode,'') as Pincode,left(s.GSTNo,2) as PlaceofSupply,left(s.GSTNo,2) as State into " & mTmpUploadBuyer & lFrom & "left join City c on c.Code = a.City" & lWhere,
            "select s.GSTVno,'1' as SerialNo,s.Narr1 as ProductDescription,case when left(s.HSNCode,2) = '99' then 'Y' else 'N' end as IsService,s.HSNCode as HsnCode,s.Qty as Quantity,'NOS' as Unit," &
                "s.Rate as UnitPrice,s.Amt as TotalAmount,0 as Discount,s.Amt as AssessableAmount,s.CGST + s.SGST + s.IGST as GstRate,s.IGSTAmt as IgstAmount,s.CGSTAmt as CgstAmount,s.SGSTAmt as SgstAmount," &
                "0 as CessRate,0 as CessAmount,0 as OtherCharges,s.Amt + s.CGSTAmt + s.SGSTAmt + s.IGSTAmt as TotalItemValue into " & mTmpUploadItemsEINVOICE & lFrom & lWhere,
            "select s.GSTVno,s.Amt as AssessableValue,s.CGSTAmt as CgstValue,s.SGSTAmt as SgstValue,s.IGSTAmt as IgstValue,0 as CessValue,0 as StateCessValue,0 as Discount,0 as OtherCharges," &
                "s.RoffAmt as RoundOffAmount,s.BillAmt as TotalInvoiceValue into " & mTmpUploadItemsVatEINVOICE & lFrom & lWhere}

        If db.State = ConnectionState.Closed Then Connect()
        For Each lStatement As String In lSql
            Using lCmd As New SqlCommand(lStatement, db)
                ' The invoice number arrives quoted, so "'SB-24-1'" is trimmed to SB-24-1 before
                ' matching GSTVno.
                lCmd.Parameters.AddWithValue("@GSTvno", Trim(lGSTvno).Trim("'"c))
                ' CDate parses the date strings by the current culture's date format.
                lCmd.Parameters.AddWithValue("@From", CDate(lFromDate))
                lCmd.Parameters.AddWithValue("@To", CDate(lToDate))
                lCmd.ExecuteNonQuery()
            End Using
        Next
        ' True only when the document table got at least one row for this invoice in the period.
        Return gda.GetRecordsCount("select count(*) from " & mTmpUploadEInv) > 0
    End Function

End Class
