' ProjectLorneTo: frmEInvoice lists the period's GST invoices and uploads the tagged ones to the
' e-invoice API (its stand-in runs on api.gstcaffe.com), recording the answers in EInvoice.
Public Class EInvoiceTests
    ''' <summary>
    ''' Returns the project's default instance from My.Forms, so the helpers and tests all drive the
    ''' same form object; once a test closes it, the next access hands back a new instance.
    ''' </summary>
    Private Shared ReadOnly Property EInvoiceForm As ProjectLorneTo.frmEInvoice
        Get
            Return ProjectLorneTo.My.MyProject.Forms.frmEInvoice
        End Get
    End Property

    ' A buyer in Delhi (intra-state: CGST + SGST) with two invoices dated today.
    Private Shared Sub SeedInvoices(code As Integer, alterCode As String, firstVno As Integer)
        ' The city row takes the same number as the account, so the Acm insert can reuse @p0 for
        ' both its code and its city.
        TestDb.Execute("insert into City(code,name,altercode,trimname) values(@p0,'NEW DELHI','ND','NEWDELHI')", code)
        ' The altercode goes into the buyer's name, so each test's buyer is distinct. ListInvoices
        ' later filters on the same altercode.
        TestDb.Execute("insert into Acm(slcd,code,name,altercode,gstno,pincode,city,address) values('CL',@p0,@p1,@p2,'07AAACB1234C1ZH','110001',@p0,'A-1 MAIN ROAD')", code, "EINVOICE BUYER " & alterCode, alterCode)
        ' Seeds two consecutive numbers. For firstVno 7101 these are 7101 and 7102, with gstvno
        ' SB-26-7101 and SB-26-7102, which the assertions look up.
        For vno = firstVno To firstVno + 1
            ' Each invoice is qty 1 at 1000 with CGST 9 and SGST 9, giving 90 + 90 = 180 tax and a
            ' bill of 1180. Two of them make the 2360.00 that the listing test expects, and vdt
            ' Today keeps both inside the listed period.
            TestDb.Execute("insert into Sale1(vtype,vno,vdt,slcd,acno,qty,rate,amt,cgst,sgst,igst,cgstamt,sgstamt,igstamt,taxamt,billamt,roffamt,hsncode,invaddress,invaddress1,narr1,gstno,gstvno,status) " &
                           "values('SB',@p0,@p1,'CL',@p2,1,1000,1000,9,9,0,90,90,0,180,1180,0,'998313','A-1 MAIN ROAD','','SOFTWARE SUPPORT','07AAACB1234C1ZH',@p3,'')",
                           vno, Today, code, "SB-26-" & vno)
        Next
    End Sub

    ' Opens frmEInvoice as its program starts it (its own connection) and lists the customer's invoices.
    Private Shared Sub ListInvoices(alterCode As String)
        ' Belmevel.db is closed here if an earlier test left it open, so the form starts with it
        ' in the state it has when the program opens the form.
        If Belmevel.db.State = ConnectionState.Open Then Belmevel.db.Close()
        EInvoiceForm.Show()
        ' Yesterday to today covers the invoices seeded with vdt Today.
        EInvoiceForm.dtpFrom.Value = Today.AddDays(-1)
        EInvoiceForm.dtpTo.Value = Today
        ' Filtering on this test's altercode keeps invoices seeded by other tests out of the
        ' counts.
        EInvoiceForm.txtCustCode.Text = alterCode
        ' The listing must come first, because TagAllAndUpload walks the rows this click puts in
        ' GridInv.
        EInvoiceForm.btnOk.PerformClick()
    End Sub

    Private Shared Sub TagAllAndUpload()
        ' Every listed row is tagged. With the altercode filter these are exactly the two seeded
        ' invoices.
        For i = 0 To EInvoiceForm.GridInv.RowCount - 1
            EInvoiceForm.GridInv.Item("Tag", i).Value = True
        Next
        ' The upload runs inside the click. The assertions made after Run returns therefore read
        ' its results from the database.
        EInvoiceForm.btnUpload.PerformClick()
    End Sub

    <Fact>
    Public Sub ListsThePeriodsInvoicesAndUploadsThemWithTheirIrns()
        ' Each test uses its own code, altercode and voucher numbers (7101, 7201, 7301), so tests
        ' don't collide on Acm codes or gstvno.
        SeedInvoices(7101, "EINV1", 7101)
        ' The Finally closes the form even when an assertion fails, so the next ListInvoices shows
        ' a fresh instance.
        Run(Sub()
                Try
                    ListInvoices("EINV1")
                    Assert.Equal("2", EInvoiceForm.lblTotalRec.Text)
                    ' 2 invoices × 1180 = 2360.00.
                    Assert.Equal("2360.00", EInvoiceForm.lblTotInvAmt.Text)
                    TagAllAndUpload()
                Finally
                    EInvoiceForm.Close()
                End Try
            End Sub)
        ' Both invoices must be recorded as ACT with a non-empty Irn and AckNo.
        Assert.Equal(2, CInt(TestDb.Scalar("select count(*) from EInvoice where GSTVno in ('SB-26-7101','SB-26-7102') and UploadMsg = 'ACT' and Irn <> '' and AckNo <> ''")))
        Assert.Equal("ACT", TestDb.Scalar("select uploadmsg from zzTmpUploadEINVOICE where gstvno = 'SB-26-7101'"))

        ' The same invoice sent again gets the API's duplicate-IRN answer: it stays generated, with the first IRN.
        Dim lIrn = TestDb.Scalar("select Irn from EInvoice where GSTVno = 'SB-26-7101'")
        ' Lists and uploads the same two invoices a second time.
        Run(Sub()
                Try
                    ListInvoices("EINV1")
                    TagAllAndUpload()
                Finally
                    EInvoiceForm.Close()
                End Try
            End Sub)
        ' Still one EInvoice row for the invoice, so the second answer updates the row rather than
        ' adding another.
        Assert.Equal(1, CInt(TestDb.Scalar("select count(*) from EInvoice where GSTVno = 'SB-26-7101'")))
        ' The IRN is the one saved by the first upload. The row also carries SignedInvoice
        ' 'MANNUAL', spelled as the code spells it.
        Assert.Equal(lIrn, TestDb.Scalar("select Irn from EInvoice where GSTVno = 'SB-26-7101' and UploadMsg = 'ACT' and SignedInvoice = 'MANNUAL'"))
    End Sub

    <Fact>
    Public Sub AnInvoiceChangedAfterListingIsRecordedAsAmountMismatchAndNotSent()
        SeedInvoices(7201, "EINV2", 7201)
        Run(Sub()
                Try
                    ListInvoices("EINV2")
                    ' The bill changes from 1180 to 1190 after the grid was filled, so the listed
                    ' amount no longer matches the stored one when upload runs.
                    TestDb.Execute("update Sale1 set BillAmt = 1190 where gstvno = 'SB-26-7201'")
                    TagAllAndUpload()
                Finally
                    EInvoiceForm.Close()
                End Try
            End Sub)
        ' Only the changed invoice is marked, and its UploadMsg holds the mismatch text in place
        ' of an API answer.
        Assert.Equal("Amt Mismatch", TestDb.Scalar("select UploadMsg from EInvoice where GSTVno = 'SB-26-7201'"))
        ' The untouched sibling still uploads normally.
        Assert.Equal("ACT", TestDb.Scalar("select UploadMsg from EInvoice where GSTVno = 'SB-26-7202'"))
    End Sub

    <Fact>
    Public Sub AnInvoiceTheApiRefusesKeepsItsErrorsAndShowsUnderTheErrorFilter()
        SeedInvoices(7301, "EINV3", 7301)
        ' A bad pincode, and sold out of state with CGST/SGST and no IGST: the API names each fault.
        TestDb.Execute("update Acm set pincode = '12' where slcd = 'CL' and code = 7301")
        ' Only invoice 7301 gets the other GSTIN, while its CGST and SGST stay at 90 each with
        ' IGST 0.
        TestDb.Execute("update Sale1 set gstno = '09AAACB1234C1ZD' where gstvno = 'SB-26-7301'")
        Run(Sub()
                Try
                    ListInvoices("EINV3")
                    TagAllAndUpload()
                    ' Relisting with the error filter should show only refused invoices. Both
                    ' appear, because the bad pincode applies to each.
                    EInvoiceForm.RbError.Checked = True
                    EInvoiceForm.btnOk.PerformClick()
                    Assert.Equal("2", EInvoiceForm.lblTotalRec.Text)
                Finally
                    EInvoiceForm.Close()
                End Try
            End Sub)
        Dim lMsg = CStr(TestDb.Scalar("select UploadMsg from EInvoice where GSTVno = 'SB-26-7301'"))
        Assert.Contains("Pincode", lMsg)
        ' The tax messages come from the GSTIN change on 7301 alone.
        Assert.Contains("CGST/SGST cannot be charged on an inter-state supply", lMsg)
        ' 180.00 is the seeded CGST 90 + SGST 90 that the API expects as IGST.
        Assert.Contains("IGST 0.00 must be 180.00", lMsg)
    End Sub
End Class
