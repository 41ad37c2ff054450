' Sale invoices (frmSale): save with its postings, the sale lock, the bank's UPI QR, printing, cancelling,
' adjusting against receipts, the e-invoice mode, and the GST and round-off rules.
Public Class SaleTests

    ''' <summary>A customer of its own (CL) with the fields frmSale reads; central = inter-state.</summary>
    Private Shared Function NewCustomer(name As String, central As Boolean, gstNo As String) As Integer
        ' New codes start above 90000: the highest existing code over 90000 plus one, or 90001
        ' when there is none; for example, 90004 gives 90005.
        Dim lCode = CInt(TestDb.Scalar("select isnull(max(code),90000)+1 from acm where code > 90000"))
        ' The state is 22 for a central (inter-state) customer and 10 otherwise. The name also
        ' fills trimname, and the central flag is stored as given.
        TestDb.Execute("insert into acm (code,slcd,name,trimname,status,gltype,groupcode,rootcode,area,state,dealer,address,address1,address2,gstno,invinmain,central,regdate,regamount,amcdate,amcamount,sca,maxuser,email) " &
                       "values (@p0,'CL',@p1,@p1,'','',1003,1,1,@p2,0,'1 MAIN ROAD','CITY','',@p3,'',@p4,'01-Apr-2026',5000,'01-Apr-2027',1200,'','','buyer@mail.example')",
                       lCode, name, If(central, 22, 10), gstNo, central)
        Return lCode
    End Function

    ''' <summary>Opens frmSale for a new bill of the customer through the customer search's Sale (F7) button.</summary>
    Private Shared Sub OpenNewSale(code As Integer)
        ' The search form is shown before the code is typed, and its Sale button then opens
        ' frmSale for that customer.
        Belmevel.ShowForm(Forms.frmCustomerSearch, Forms.MainScreen)
        Forms.frmCustomerSearch.txtSearch.Text = CStr(code)
        Forms.frmCustomerSearch.btnSale.PerformClick()
    End Sub


    ''' <summary>Picks the empty challan row (a new bill), Sale, and types the rate (leaving the box).</summary>
    Private Shared Sub EnterSale(f As Belmevel.frmSale, rate As String)
        ' Enter picks the grid's current row. With no open challan, the current row is the empty
        ' one.
        Key(f, "GridUF_KeyDown", f.GridUF, Keys.Enter)
        f.rbSale.PerformClick()
        SetRate(f, rate)
    End Sub

    Private Shared Sub SetRate(f As Belmevel.frmSale, rate As String)
        ' The rate box gets focus before its text is set, and focus then moves to Qty, so the box
        ' is left. Tests read the bill, tax and round-off boxes straight after this call.
        f.ESPLTBRate.Focus()
        f.ESPLTBRate.Text = rate
        f.ESPLTBQty.Focus()
    End Sub

    ''' <summary>Saves a new sale bill of the customer at the rate, answering Print; returns its number.</summary>
    Private Shared Function SaveNewBill(code As Integer, rate As String, Optional print As DialogResult = DialogResult.No) As Integer
        Run(Sub()
                OpenNewSale(code)
                EnterSale(Forms.frmSale, rate)
                ' The replies are queued in the order the prompts come: Yes to save, then the
                ' given reply to Print.
                Answer(DialogResult.Yes, print)
                Forms.frmSale.btnSave.PerformClick()
            End Sub)
        ' Each test makes its own customer, so the highest SB number of that customer is the bill
        ' just saved. If nothing was saved, the query returns NULL and CInt throws.
        Return CInt(TestDb.Scalar("select max(vno) from sale1 where vtype='SB' and acno=@p0", code))
    End Function

    Private Shared Sub CloseSale()
        ' ToList takes a copy first, because closing a form changes Application.OpenForms while
        ' the loop runs.
        For Each f In Application.OpenForms.OfType(Of Belmevel.frmSale)().ToList()
            f.Close()
        Next
    End Sub

    ''' <summary>The postings of the customer's bills of a type: "slcd acno dc amt; ..." in that order.</summary>
    Private Shared Function TrnRows(code As Integer, Optional vtype As String = "SB") As String
        Dim lRows As New List(Of String)
        ' Rows match the customer as either acno or cracno. Sorting by slcd, then acno, keeps the
        ' string stable: CL comes before GL, and GL before SA.
        Using cn As New SqlConnection(TestDb.ConnectionString()), cmd As New SqlCommand("select slcd,acno,dc,amt,cash from trn where vtype=@p1 and (acno=@p0 or cracno=@p0) order by slcd,acno", cn)
            cmd.Parameters.AddWithValue("@p0", code)
            cmd.Parameters.AddWithValue("@p1", vtype)
            cn.Open()
            Using r = cmd.ExecuteReader()
                While r.Read()
                    ' Amounts are formatted with two decimals, so 2500 becomes "2500.00". A cash
                    ' flag of "Y" adds " memo".
                    lRows.Add(r(0) & " " & r(1) & " " & r(2) & " " & CDec(r(3)).ToString("0.00") & If(r(4) = "Y", " memo", ""))
                End While
            End Using
        End Using
        ' No rows give an empty string.
        Return String.Join("; ", lRows)
    End Function

    ''' <summary>The first row of a query, its numbers with two decimals.</summary>
    Private Shared Function Row(sql As String, ParamArray values() As Object) As String()
        Using cn As New SqlConnection(TestDb.ConnectionString()), cmd As New SqlCommand(sql, cn)
            For i = 0 To values.Length - 1
                ' Values bind in order as @p0, @p1, and so on, matching the SQL text.
                cmd.Parameters.AddWithValue("@p" & i, values(i))
            Next
            cn.Open()
            Using r = cmd.ExecuteReader()
                r.Read()
                ' Only the first row is read. Decimal columns get two decimals (100 becomes
                ' "100.00"); every other column uses ToString.
                Return Enumerable.Range(0, r.FieldCount).Select(Function(i) If(TypeOf r(i) Is Decimal, CDec(r(i)).ToString("0.00"), r(i).ToString())).ToArray()
            End Using
        End Using
    End Function

    ''' <summary>
    ''' The Tick handler sets this. The print test clears it first and reads it afterwards.
    ''' </summary>
    Private Shared mEmailFile As String
    ''' <summary>Closes frmEmail (modal) with its Exit button once it shows, keeping the file it was given.</summary>
    Private Shared Sub CloseEmailWhenShown()
        ' frmEmail is modal, so the caller is blocked while it shows. A Windows Forms timer still
        ' ticks inside the modal loop and polls every 200 ms.
        Dim t As New Timer With {.Interval = 200}
        AddHandler t.Tick, Sub()
                               For Each e In Application.OpenForms.OfType(Of Belmevel.frmEmail)().Where(Function(x) x.Visible).ToList()
                                   ' The path is kept before Exit is clicked, and stopping the
                                   ' timer means the dialog is handled only once.
                                   mEmailFile = e.txtFile.Text
                                   t.Stop()
                                   e.btnCancel.PerformClick()
                               Next
                           End Sub
        t.Start()
    End Sub

    <Fact>
    Public Sub SavedSaleBillPostsCustomerSaleTaxAndRoundOff()
        LoginAsMaster()
        Dim lCode = NewCustomer("SALE TEST LOCAL", False, "07BBBBB1111B1Z1")
        ' At 1000.40, each 9 % half is 90.036, which rounds to 90.04.
        Dim lVno = SaveNewBill(lCode, "1000.40")
        ' 1000.40 + 9 % + 9 % = 1180.48, billed 1180: the customer is debited the bill, round off -0.48 debited.
        Assert.Equal("CL " & lCode & " Dr 1180.00; GL -50 Dr 0.48; GL 6502 Cr 90.04; GL 6503 Cr 90.04; SA -20 Cr 1000.40", TrnRows(lCode))
        ' lorc is L for a customer that is not central.
        Assert.Equal("1000.40 180.08 -0.48 1180.00 L T", TestDb.Scalar("select cast(amt as varchar(20))+' '+cast(taxamt as varchar(20))+' '+cast(roffamt as varchar(20))+' '+cast(billamt as varchar(20))+' '+lorc+' '+taxretinv from sale1 where vtype='SB' and vno=@p0", lVno))
    End Sub

    <Fact>
    Public Sub InterStateBillTakesIgstAndRoundsHalvesToEven()
        LoginAsMaster()
        ' This customer is central, so IGST applies and not CGST plus SGST.
        Dim lCode = NewCustomer("SALE TEST INTER STATE", True, "27CCCCC1111C1Z1")
        Run(Sub()
                OpenNewSale(lCode)
                Dim f = Forms.frmSale
                ' 18 % of 1000.42 is 180.0756, which becomes 180.08; 1000.42 plus 180.08 is
                ' 1180.50.
                EnterSale(f, "1000.42")
                ' 1000.42 + 18 % IGST = 1180.50: half a rupee goes to the even rupee, down here ...
                Assert.Equal("IGST @ 18.00 180.08 1180.00 -0.50", f.lblCGST.Text & " " & f.lblCGSTPer.Text & " " & f.txtCGSTAmt.Text & " " & f.ESPLTBBillAmt.Text & " " & f.txtRoff.Text)
                ' 18 % of 1001.27 is 180.2286, which becomes 180.23; 1001.27 plus 180.23 is
                ' 1181.50, which is billed as 1182.
                SetRate(f, "1001.27")
                ' ... and up from 1181.50.
                Assert.Equal("1182.00 0.50", f.ESPLTBBillAmt.Text & " " & f.txtRoff.Text)
                Answer(DialogResult.Yes, DialogResult.No)
                f.btnSave.PerformClick()
            End Sub)
        ' A positive round-off is posted as a credit to GL -50. IGST goes to GL 6504, where the
        ' local bill used 6502 and 6503.
        Assert.Equal("CL " & lCode & " Dr 1182.00; GL -50 Cr 0.50; GL 6504 Cr 180.23; SA -20 Cr 1001.27", TrnRows(lCode))
        ' Of this customer's bills, only the second rate was saved, so the query returns one row.
        Assert.Equal("C 0.00 18.00 180.23", TestDb.Scalar("select lorc+' '+cast(cgst as varchar(20))+' '+cast(igst as varchar(20))+' '+cast(igstamt as varchar(20)) from sale1 where acno=@p0", lCode))
    End Sub

    <Fact>
    Public Sub ChallanPostsAMemoDebitAndDebitNoteChargesBankCharges()
        LoginAsMaster()
        Dim lCode = NewCustomer("SALE TEST CHALLAN", False, "07BBBBB8888B1Z8")
        Run(Sub()
                OpenNewSale(lCode)
                Dim f = Forms.frmSale
                ' Rate is not clicked here, so the challan type is kept; the asserts below read it
                ' back as vtype S0.
                Key(f, "GridUF_KeyDown", f.GridUF, Keys.Enter)
                SetRate(f, "2500")
                ' Declining the save first must not put the challan prefix into the narration twice.
                Answer(DialogResult.No)
                f.btnSave.PerformClick()
                Answer(DialogResult.Yes)
                f.btnSave.PerformClick()
                ' The same customer is opened again to start a second document.
                OpenNewSale(lCode)
                f = Forms.frmSale
                ' The open challan is listed first; the empty row below it starts a new bill.
                Key(f, "GridUF_KeyDown", f.GridUF, Keys.Down)
                Key(f, "GridUF_KeyDown", f.GridUF, Keys.Enter)
                f.rbDebitNote.PerformClick()
                SetRate(f, "300")
                ' Both later prompts get Yes.
                Answer(DialogResult.Yes, DialogResult.Yes)
                f.btnSave.PerformClick()
            End Sub)
        ' A challan carries no tax and only a memo debit (left out of the books) until it is billed.
        Assert.Equal("CL " & lCode & " Dr 2500.00 memo", TrnRows(lCode, "S0"))
        Assert.Equal("Challan-", TestDb.Scalar("select narr1 from sale1 where vtype='S0' and acno=@p0", lCode))
        ' A debit note posts no tax: the customer is debited, and GL -70 is credited the same 300.
        Assert.Equal("CL " & lCode & " Dr 300.00; GL -70 Cr 300.00", TrnRows(lCode, "DN"))
    End Sub

    <Fact>
    Public Sub BillDatedInsideTheSaleLockIsRefused()
        LoginAsMaster()
        Dim lCode = NewCustomer("SALE TEST LOCKED", False, "07BBBBB2222B1Z2")
        Run(Sub()
                Try
                    OpenNewSale(lCode)
                    Dim f = Forms.frmSale
                    EnterSale(f, "5000")
                    ' The date is set to the lock date itself, so that date counts as inside the
                    ' lock.
                    f.dtDate.Value = Belmevel.gSaleLock
                    ' Earlier messages are cleared so that only the save's message is compared.
                    Messages.Clear()
                    f.btnSave.PerformClick()
                    Assert.Equal({"Date Locked for Sale Transaction"}, Messages.ToArray())
                Finally
                    ' The form is closed even when an assert fails, so later tests find no
                    ' leftover frmSale.
                    CloseSale()
                End Try
            End Sub)
        ' The refused save wrote no sale1 row.
        Assert.Equal(0, CInt(TestDb.Scalar("select count(*) from sale1 where acno=@p0", lCode)))
    End Sub

    <Fact>
    Public Sub SavedBillGetsTheBanksUpiQrAndIsMarkedSynced()
        LoginAsMaster()
        ' A merchant of this run: the bank refuses a merchant transaction id (the GST bill number) it has seen.
        Dim lMerchant = "T" & (DateTime.Now.Ticks \ 10000000 Mod 100000000)
        TestDb.Execute("update TPSettings set UserID=@p0 where tpname='ICICIBANKQR'", lMerchant)
        Dim lCode = NewCustomer("SALE TEST QR", False, "07BBBBB4444B1Z4")
        Dim lVno = SaveNewBill(lCode, "1500")
        Dim lGstVno = CStr(TestDb.Scalar("select gstvno from sale1 where vtype='SB' and vno=@p0", lVno))
        ' The QR bill is marked "#", while a printed bill is marked "P" in the print test.
        Assert.Equal("#", TestDb.Scalar("select syncmark from sale1 where vtype='SB' and vno=@p0", lVno))
        ' The QR row is looked up by the bill's GST number and this run's merchant, and only a
        ' successful reply counts.
        Dim lRefId = TestDb.Scalar("select refId from ICICIQRCode where merchantTranId=@p0 and merchantId=@p1 and success='true'", lGstVno, lMerchant)
        Assert.False(String.IsNullOrEmpty(lRefId))
        ' The amount is 1500 plus 18 %, which is 1770.00; tr carries the reference id the bank
        ' returned.
        Assert.Equal("upi://pay?pa=BELMEVEL1210@icici&pn=BELMEVEL SOFTWARES PRIVATE LIMITED&tr=" & lRefId & "&am=1770.00&cu=INR&mc=5411",
                     TestDb.Scalar("select QrString from ICICIQRCode where merchantTranId=@p0", lGstVno))
    End Sub

    <Fact>
    Public Sub PrintedBillIsWrittenToTheInvoiceFileAndOfferedForMail()
        LoginAsMaster()
        Dim lCode = NewCustomer("SALE TEST PRINT", False, "07BBBBB5555B1Z5")
        ' The path is cleared so that a path left from an earlier test cannot pass.
        mEmailFile = Nothing
        ' The timer is started before the save so it is already ticking when the modal email form
        ' opens.
        Run(AddressOf CloseEmailWhenShown)
        Dim lVno = SaveNewBill(lCode, "3000", DialogResult.Yes)
        ' The file name is the customer name, an underscore, and the bill number.
        Assert.Equal("\EsTemp\InvoicePDF\SALE TEST PRINT_" & lVno & ".pdf", mEmailFile)
        Dim lInvoice = IO.File.ReadAllText(mEmailFile)
        Assert.Contains("Invoice No. :" & vbTab & TestDb.Scalar("select gstvno from sale1 where vtype='SB' and vno=@p0", lVno), lInvoice)
        Assert.Contains("GSTIN : 07BBBBB5555B1Z5", lInvoice)
        ' 3000 plus 18 % is 3540.
        Assert.Contains("ONLY" & vbTab & vbTab & vbTab & vbTab & "3540", lInvoice)
        Assert.Equal("P", TestDb.Scalar("select syncmark from sale1 where vtype='SB' and vno=@p0", lVno))
    End Sub

    <Fact>
    Public Sub DeletedBillKeepsItsNumberAsCancelledUnlessAdjustedOrEInvoiced()
        LoginAsMaster()
        Dim lCode = NewCustomer("SALE TEST CANCEL", False, "07BBBBB3333B1Z3")
        Dim lVno = SaveNewBill(lCode, "2000")
        Dim lAdjusted = SaveNewBill(lCode, "2100")
        Dim lEInvoiced = SaveNewBill(lCode, "2200")
        Dim lVdt = CDate(TestDb.Scalar("select vdt from sale1 where vtype='SB' and vno=@p0", lVno))
        ' A receipt adjustment of 100 is linked to the second bill only.
        TestDb.Execute("insert into adjustment (vtype,vno,vdt,avtype,avno,avdt,amt,slcd,acno) values ('RT',1,@p0,'SB',@p1,@p0,100,'CL',@p2)", lVdt, lAdjusted, lCode)
        ' An active e-invoice row is linked to the third bill only.
        TestDb.Execute("insert into einvoice (vtype,vno,vdt,gstvno,acno,status,uploadmsg) values ('SB',@p0,@p1,'',@p2,'ACT','ACT')", lEInvoiced, lVdt, lCode)
        Run(Sub()
                Belmevel.OpenTransaction("SB", lVdt, lVno, Forms.MainScreen, "CL")
                Answer(DialogResult.Yes)
                Forms.frmSale.btnDelete.PerformClick()
                Belmevel.OpenTransaction("SB", lVdt, lAdjusted, Forms.MainScreen, "CL")
                Answer(DialogResult.Yes)
                Messages.Clear()
                Forms.frmSale.btnDelete.PerformClick()
                Assert.Contains("Can't Delete !!!, Invoice adjusted in Receipt !!!", Messages)
                CloseSale()
                Belmevel.OpenTransaction("SB", lVdt, lEInvoiced, Forms.MainScreen, "CL")
                ' An e-invoiced bill opens with both Save and Delete disabled.
                Assert.False(Forms.frmSale.btnDelete.Enabled Or Forms.frmSale.btnSave.Enabled)
                CloseSale()
            End Sub)
        ' Only the first bill becomes C; the refused and e-invoiced bills stay O.
        Assert.Equal("C O O", TestDb.Scalar("select (select status from sale1 where vtype='SB' and vno=@p0)+' '+(select status from sale1 where vtype='SB' and vno=@p1)+' '+(select status from sale1 where vtype='SB' and vno=@p2)", lVno, lAdjusted, lEInvoiced))
        ' Cancelling removes the bill's postings but keeps its number.
        Assert.Equal(0, CInt(TestDb.Scalar("select count(*) from trn where vtype='SB' and vno=@p0", lVno)))
        ' 2100 plus 18 % is exactly 2478, so there is no round-off row: CL, two GST rows and SA.
        Assert.Equal(4, CInt(TestDb.Scalar("select count(*) from trn where vtype='SB' and vno=@p0", lAdjusted)))
    End Sub

    <Fact>
    Public Sub NewBillIsAdjustedAgainstAnOpenReceiptThatItsCancellingReleases()
        LoginAsMaster()
        Dim lCode = NewCustomer("SALE TEST ADJUST", False, "07BBBBB6666B1Z6")
        ' 100 of the receipt is already adjusted against another bill of the customer.
        TestDb.Execute("insert into sale1 (vtype,vno,vdt,slcd,acno,billamt,amtrecd) values ('RT',1,'01-Dec-2026','CL',@p0,600.75,100)", lCode)
        ' That 100 is adjusted against bill 99999, which leaves 500.75 open.
        TestDb.Execute("insert into adjustment (vtype,vno,vdt,avtype,avno,avdt,amt,slcd,acno) values ('SB',99999,'01-Apr-2026','RT',1,'01-Dec-2026',100,'CL',@p0)", lCode)
        Dim lVno = SaveNewBill(lCode, "1000")
        Run(Sub()
                Dim f = Forms.frmSale
                ' The open 500.75 is offered in full, since it is less than the 1180 bill.
                Assert.Equal("500.75", f.ESPLTBAdjEntry.Text)
                Key(f, "ESPLTBAdjEntry_KeyDown", f.ESPLTBAdjEntry, Keys.Enter)
            End Sub)
        ' The query returns three values: what this bill adjusted against receipts, the bill's
        ' amtrecd, and the receipt's amtrecd.
        Dim lAmounts = "select isnull((select sum(amt) from adjustment where vtype='SB' and vno=@p0 and avtype='RT' and acno=@p1),0)+0,(select amtrecd from sale1 where vtype='SB' and vno=@p0),(select amtrecd from sale1 where vtype='RT' and acno=@p1)"
        ' The receipt's amtrecd goes from 100 to 600.75 once the 500.75 is taken.
        Assert.Equal("500.75 500.75 600.75", String.Join(" ", Row(lAmounts, lVno, lCode)))
        Run(Sub()
                Belmevel.OpenTransaction("SB", CDate(TestDb.Scalar("select vdt from sale1 where vtype='SB' and vno=@p0", lVno)), lVno, Forms.MainScreen, "CL")
                Answer(DialogResult.Yes)
                Forms.frmSale.btnDelete.PerformClick()
            End Sub)
        ' Cancelling releases the whole adjusted amount from the receipt, paise included; the other bill keeps its part.
        Assert.Equal("0.00 500.75 100.00", String.Join(" ", Row(lAmounts, lVno, lCode)))
        ' Only the adjustment against bill 99999 is left.
        Assert.Equal(1, CInt(TestDb.Scalar("select count(*) from adjustment where avtype='RT' and acno=@p0", lCode)))
        Assert.Equal("C", TestDb.Scalar("select status from sale1 where vtype='SB' and vno=@p0", lVno))
    End Sub

    <Fact>
    Public Sub EInvoiceModeBillsThePendingInstancesToTheEInvoiceSaleAccount()
        LoginAsMaster()
        Dim lCode = NewCustomer("SALE TEST EINVOICE", False, "07BBBBB7777B1Z7")
        ' The two months hold 700 and 800 instances, 1500 in all.
        TestDb.Execute("insert into ServicesCount (acno,type,tag,yr,mth,cnt) values (@p0,'EI','',2026,10,700),(@p0,'EI','',2026,11,800)", lCode)
        Try
            Run(Sub()
                    ' The mode is set inside Run and cleared in Finally, so other tests never run
                    ' in e-invoice mode.
                    Belmevel.gAutoInvType = "EINVOICE"
                    OpenNewSale(lCode)
                    Dim f = Forms.frmSale
                    Key(f, "GridUF_KeyDown", f.GridUF, Keys.Enter)
                    ' 1500 instances at 0.10 make 150, under the floor of 100 a month for the 2 months.
                    Assert.Equal("200 1500 Instances", f.ESPLTBRate.Text & " " & f.ESPLTBNarr2.Text)
                    ' Three prompts come up on this save, and each is given its reply in the order
                    ' shown.
                    Answer(DialogResult.Yes, DialogResult.Yes, DialogResult.No)
                    f.btnSave.PerformClick()
                End Sub)
        Finally
            Belmevel.gAutoInvType = ""
        End Try
        ' The bill goes to sale account -30, where plain bills use -20.
        Assert.Contains("SA -30 Cr 200.00", TrnRows(lCode))
        Assert.Equal("EINV", TestDb.Scalar("select status from sale1 where acno=@p0", lCode))
        ' Both month rows are tagged Y and point to this bill's type and number.
        Assert.Equal(2, CInt(TestDb.Scalar("select count(*) from ServicesCount where acno=@p0 and tag='Y' and vtype='SB' and vno=(select vno from sale1 where acno=@p0)", lCode)))
    End Sub

End Class
