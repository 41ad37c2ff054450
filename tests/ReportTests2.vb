' Sale and management reports: monthly sales summary with its drill-downs, serial-upto, commission
' payment detail, VAT Annexure 2B, and the call report history; on rows each test writes for itself,
' in periods no other test uses (the financial year 2030 and the years after).
Public Class ReportTests2
    Implements IDisposable

    ' The tests' sales and vouchers are dated in later years, a period of their own; they go after each
    ' test so that other tests' new bills and vouchers are not numbered or dated after them.
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Every row dated after the cutoff goes, whichever test wrote it; customers, dealers and
        ' call reports written by these tests stay, since only these three dated tables are
        ' cleared.
        For Each lTable In {"sale1", "trn", "adjustment"}
            TestDb.Execute("delete from " & lTable & " where vdt > @p0", New Date(2027, 3, 31))
        Next
    End Sub

    ''' <summary>A customer of its own (slcd CL) in state lState (18 Kerala, 10 Delhi), as the customer master writes one.</summary>
    Private Shared Function NewCustomer(name As String, Optional lState As Integer = 18) As Integer
        ' The new code runs on from the largest positive code, so negative codes never affect it;
        ' @p1 fills both name and trimname, and the other master fields are fixed as given.
        Dim lCode = CInt(TestDb.Scalar("select max(code)+1 from acm where code > 0"))
        TestDb.Execute("insert into acm (code,slcd,name,trimname,status,gltype,groupcode,rootcode,area,state,dealer,address,address1,address2,telephone,regdate,sca) " &
                       "values (@p0,'CL',@p1,@p1,'','',1003,1,0,@p2,0,'2 PARK ROAD','KOCHI','','0484-222222','01-Apr-2030','')", lCode, name, lState)
        Return lCode
    End Function

    ''' <summary>A bill as frmSale saves it (its Sale1 row); vtype SB or S0, status NEW, AMC or O.</summary>
    Private Shared Sub NewSale(vtype As String, vdt As Date, acno As Integer, amt As Decimal, tax As Decimal, recd As Decimal, status As String, Optional dealer As Integer = 0)
        ' Bill numbers count per vtype: isnull starts an empty series at 1, so SB and S0 bills are
        ' numbered apart.
        Dim lVno = CInt(TestDb.Scalar("select isnull(max(vno),0)+1 from sale1 where vtype=@p0", vtype))
        ' BillAmt is amt + tax (1000 + 180 = 1180 for the first summary bill). Qty is 1 with Rate
        ' equal to Amt. A dealer bill gets DealerCommPer 10, and any other bill gets 0. amtrecd
        ' takes recd, which the summary sets against BillAmt for its received and pending amounts.
        TestDb.Execute("insert into Sale1(vtype,vno,vdt,slcd,acno,Qty,Rate,Amt,LorC,TaxAmt,BillAmt,TaxRetInv,Narr1,Narr2,Narr3,Narr4,FirstTrn,Status,SMan,Dealer,DealerCommPer,amtrecd,TaxPer,RoffAmt) " &
                       "values(@p0,@p1,@p2,'CL',@p3,1,@p4,@p4,'L',@p5,@p6,'T','K2 MODULE','','','',0,@p7,0,@p8,@p9,@p10,0,0)",
                       vtype, lVno, vdt, acno, amt, tax, amt + tax, status, dealer, If(dealer = 0, 0, 10), recd)
    End Sub

    ''' <summary>A two-line voucher as the voucher entry saves one.</summary>
    Private Shared Sub PostVoucher(vtype As String, vdt As Date, drAcno As Integer, crAcno As Integer, amt As Decimal)
        ' Both rows share one vno, the next in that vtype's series.
        Dim lVno = CInt(TestDb.Scalar("select isnull(max(vno),0)+1 from trn where vtype=@p0", vtype))
        Dim lSql = "insert into Trn(Vtype,Vno,Vdt,Slcd,Acno,Amt,Dc,Narr,Status,Crslcd,Cracno,Cash,Srlno) values(@p0,@p1,@p2,'GL',@p3,@p4,@p5,'K2','','GL',@p6,'N',1)"
        ' The Dr row carries the credit account in Cracno and the Cr row the debit one, so each
        ' side names its contra account; both rows use Srlno 1 and cash flag N.
        TestDb.Execute(lSql, vtype, lVno, vdt, drAcno, amt, "Dr", crAcno)
        TestDb.Execute(lSql, vtype, lVno, vdt, crAcno, amt, "Cr", drAcno)
    End Sub

    ''' <summary>Runs the form's handler of a control's event (a key, a cell click, a double-click), as the event does.</summary>
    Private Shared Sub Raise(f As Form, handler As String, ctl As Object, e As EventArgs)
        ' GetMethod finds the private instance handler by name; a misspelt name yields Nothing, so
        ' Invoke throws and the test fails rather than skipping the step. The sender passed is the
        ' one the handler sees, which lets a handler be driven as if from a chosen control.
        f.GetType().GetMethod(handler, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f, {ctl, e})
    End Sub

    Private Shared Function Viewer() As String
        ' Returns the text of the viewer's first child control; the report tests search it for
        ' their heading lines.
        Return Forms.frmViewReport.crvView.Controls(0).Text
    End Function

    Private Shared Function MonthRow(g As DataGridView, month As String) As Integer
        For i = 0 To g.RowCount - 1
            ' Concatenating with an empty string turns a Nothing cell into "", so empty cells
            ' compare without error.
            If g.Item("Month", i).Value & "" = month Then Return i
        Next
        ' -1 marks a month with no row; a test asserts on it when a filter removes a month.
        Return -1
    End Function

    ''' <summary>Opens the monthly sale summary from its menu for the financial year 2030 with every class and bill type ticked.</summary>
    Private Shared Function OpenSummary2030() As Belmevel.frmRepMonthlySalesSumm
        ' The menu click opens the form, and its instance is then taken from Forms so fields can
        ' be set before OK.
        Forms.MainScreen.MonthlySaleSummaryMenu.PerformClick()
        Dim f = Forms.frmRepMonthlySalesSumm
        ' This is the start of the financial year. The GridSumm and GridBankMonthwise indexes
        ' these tests use count months from April, so index 2 is June and index 4 is August.
        f.dtpfrom.Value = New Date(2030, 4, 1)
        ' Every class and bill type is ticked, so bills of status NEW, AMC and O all count; the
        ' test later unticks one to watch its bills leave.
        For i = 0 To f.ChklistNew.Items.Count - 1
            f.ChklistNew.SetItemChecked(i, True)
        Next
        f.cmdOk.PerformClick()
        Return f
    End Function

    <Fact>
    Public Sub MonthlySummaryMonthRowIsTheSumOfItsSalesAndOpensItsBills()
        LoginAsMaster()
        Dim lCode = NewCustomer("K2 SUMMARY PARTY")
        NewSale("SB", New Date(2030, 5, 10), lCode, 1000, 180, 1180, "NEW")
        NewSale("S0", New Date(2030, 5, 20), lCode, 500, 0, 0, "AMC")
        NewSale("SB", New Date(2030, 6, 1), lCode, 2000, 360, 0, "O")
        Run(Sub()
                Dim f = OpenSummary2030()
                Try
                    Dim lMay = MonthRow(f.GridMonth, "May")
                    ' May holds the SB bill on the 10th and the S0 bill on the 20th: 2 records and
                    ' 1000 + 500 = 1500 before tax. The year's lblSum is 1000 + 500 + 2000 = 3500,
                    ' and its pending amount is 4040 − 1180 = 2860.
                    Assert.Equal("2 1500", f.GridMonth.Item("Records", lMay).Value & " " & CDbl(f.GridMonth.Item("Amt", lMay).Value))
                    ' Billed 1180 + 500 + 2360, received 1180.
                    Assert.Equal("3,500 4,040 1,180 2,860", String.Join(" ", f.lblSum.Text, f.lblBillAmt.Text, f.lblAmtRvd.Text, f.lblAmtPen.Text))

                    ' A click on May begins no edit (only code edits the grid), so the next key reaches KeyDown.
                    Dim lCell = f.GridMonth.GetCellDisplayRectangle(1, lMay, False)
                    ' A real mouse press, two pixels inside the first cell's display rectangle. If
                    ' it began an edit, the Enter key below would go to the editing control
                    ' instead of the grid's KeyDown.
                    Fire(f.GridMonth, "MouseDown", New MouseEventArgs(MouseButtons.Left, 1, lCell.X + 2, lCell.Y + 2, 0))
                    Assert.False(f.GridMonth.IsCurrentCellInEditMode)
                    ' Enter on May lists its bills day by day; a day's row keeps that day's bill.
                    f.GridMonth.CurrentCell = f.GridMonth.Item(1, lMay)
                    ' The current cell is set first, since the key acts on the row it is in.
                    Raise(f, "GridMonth_KeyDown", f.GridMonth, New KeyEventArgs(Keys.Enter))
                    Assert.True(f.gbDet.Visible)
                    ' Day rows run in date order: the 10th, then the 20th.
                    Assert.Equal("10-May-2030 20-May-2030", f.GridDate.Item("GrDate", 0).Value & " " & f.GridDate.Item("GrDate", 1).Value)
                    ' Both bills show at first: 2 rows, 1000 + 500 = 1500, and 1180 received from
                    ' the SB bill only. lblNarr1 shows the narration that NewSale writes.
                    Assert.Equal("2 1,500 1,180", f.Grid.RowCount & " " & f.lblTotDet.Text & " " & f.lblTotRcvd.Text)
                    Assert.Equal("K2 MODULE", f.lblNarr1.Text)
                    f.GridDate.CurrentCell = f.GridDate.Item(0, 1)
                    ' Nothing is passed as the event args; only the current cell, now on the
                    ' second day, drives the click.
                    Raise(f, "GridDate_CellClick", f.GridDate, Nothing)
                    ' The 20th holds only the S0 bill of 500 with nothing received, so its balance
                    ' is the full 500.
                    Assert.Equal("1 500 500", f.Grid.RowCount & " " & CDbl(f.Grid.Item("Amt.", 0).Value) & " " & CDbl(f.Grid.Item("Balance", 0).Value))
                    Assert.Equal("CS", f.GridTotal.Item("vtype", 0).Value)

                    ' The summary: value, collected and pending by class and month.
                    f.btnSummary.PerformClick()
                    ' By class, NEW billed 1180 and collected all of it, leaving 0 pending. AMC
                    ' billed 500 and collected 0, and Oth. billed 2360. The pending total 2860 is
                    ' 500 + 2360.
                    Assert.Equal("1,180 1,180 0 500 0 2,360 4,040 2,860", String.Join(" ", f.lblNewV.Text, f.lblNewC.Text, f.lblNewP.Text, f.lblAmcV.Text, f.lblAmcC.Text, f.lblOthV.Text, f.lblTotV.Text, f.lblTotP.Text))
                    ' Index 2 is June, where the unpaid Oth. bill of 2000 + 360 falls.
                    Assert.Equal(2360D, CDec(f.GridSumm.Item("GrSummOthP", 2).Value))

                    ' Without the class Oth. June's bill drops out.
                    f.ChklistNew.SetItemChecked(1, False)
                    ' OK is pressed again, so the grid is rebuilt for the new ticks.
                    f.cmdOk.PerformClick()
                    ' June held only the Oth. bill, so its row goes and lblSum falls from 3500 to
                    ' 1000 + 500.
                    Assert.Equal(-1, MonthRow(f.GridMonth, "June"))
                    Assert.Equal("1,500", f.lblSum.Text)
                Finally
                    ' Closing in Finally keeps a failed assertion from leaving the form open for
                    ' the next test.
                    f.Close()
                End Try
            End Sub)
    End Sub

    <Fact>
    Public Sub MonthlySummaryReceiptsPaymentsAndCashDepositedOpenTheirVouchers()
        LoginAsMaster()
        Dim lCode = NewCustomer("K2 RECEIPT PARTY")
        ' The receipt is a Sale1 row of vtype RT, numbered in the RT series. BillAmt and AmtRecd
        ' are both 750, and its Mode C shows as Cash in the detail grid.
        TestDb.Execute("insert into Sale1(vtype,vno,vdt,slcd,acno,Qty,Rate,Amt,LorC,TaxPer,TaxAmt,BillAmt,AmtRecd,TaxRetInv,Narr1,FirstTrn,Status,Mode,ChqNo,Dealer,pisno,ptvno) " &
                       "values('RT',@p0,@p1,'CL',@p2,0,0,0,'',0,0,750,750,'','K2 CASH',0,'','C','',0,1,-500)",
                       CInt(TestDb.Scalar("select isnull(max(vno),0)+1 from sale1 where vtype='RT'")), New Date(2030, 7, 3), lCode)
        ' The two payment vouchers, of 120 and 80, differ in credit account and in month. The
        ' summary splits them into cash and cheque payments, 120 + 80 = 200 in all.
        PostVoucher("PV", New Date(2030, 7, 4), -70, -500, 120)
        PostVoucher("PV", New Date(2030, 8, 9), -70, 3170, 80)
        ' The 400 contra voucher is the amount the summary reports as cash deposited.
        PostVoucher("CV", New Date(2030, 8, 11), 3170, -500, 400)
        Run(Sub()
                Dim f = OpenSummary2030()
                Try
                    Assert.Equal("750 120 80 200 400", String.Join(" ", f.lblTotRecptCash.Text, f.lblTotPaymtCash.Text, f.lblTotPaymtChq.Text, f.lblTotPaymt.Text, f.lblCD.Text))

                    ' July's receipts one by one.
                    f.GridRT.CurrentCell = f.GridRT.Item(1, MonthRow(f.GridRT, "July"))
                    ' The detail is driven by the current cell on July's row, which holds the
                    ' single receipt.
                    Raise(f, "GridRT_CellContentClick", f.GridRT, Nothing)
                    Assert.Equal("K2 RECEIPT PARTY Cash 750", f.GridDetRT.Item("Party Name", 0).Value & " " & f.GridDetRT.Item("Mode", 0).Value & " " & CDbl(f.GridDetRT.Item("Amt.", 0).Value))
                    f.btnExitgbRT.PerformClick()

                    ' The period's cash payments by GL type, then that type month by month.
                    Raise(f, "lblTotPaymt_DoubleClick", f.lblTotPaymtCash, EventArgs.Empty)
                    ' With the cash label as sender, only the 120 voucher is listed under its GL
                    ' type, and the 80 one stays out.
                    Assert.Equal("Expenses 120", f.GridGltype.Item("Type", 0).Value & " " & CDbl(f.GridGltype.Item("Amt.", 0).Value))
                    Assert.Equal(1, f.GridDetPT.RowCount)
                    f.btnMonthlySumm.PerformClick()
                    ' July's row holds the 120 paid on the 4th.
                    Assert.Equal(120D, CDec(f.GridMonthlySumm.Item("Amt.", MonthRow(f.GridMonthlySumm, "July")).Value))
                    f.btnExitgb.PerformClick()
                    f.btnExitgb.PerformClick()

                    ' Cash deposited into the bank, and its month by month summary.
                    Raise(f, "lblCD_DoubleClick", f.lblCD, EventArgs.Empty)
                    ' The deposit row shows the 400 of the contra voucher and the name of its
                    ' debit account.
                    Assert.Equal("400 BANK ACCOUNT", CDbl(f.GridDetRT.Item("Amt.", 0).Value) & " " & f.GridDetRT.Item("Name", 0).Value)
                    f.btndetRTSumm.PerformClick()
                    ' Index 4 is August, the deposit's month, counting from April.
                    Assert.Equal(400D, CDec(f.GridBankMonthwise.Item("GrBankAmt", 4).Value))
                Finally
                    f.Close()
                End Try
            End Sub)
    End Sub

    <Fact>
    Public Sub SerialUptoReportListsTheCustomersLockedToTheMonth()
        LoginAsMaster()
        Dim lCode = NewCustomer("K2 SERIAL PARTY")
        ' srlupto falls in the month the report is asked for, and the closing balance of 250 is
        ' carried into the report row.
        TestDb.Execute("update acm set srlupto='01-Jan-2031', closingbal=250 where code=@p0", lCode)
        ' The contact's mobile and name both go into the customer's report row.
        TestDb.Execute("insert into acmcontact(slcd,acno,name,mobile,srlno) values('CL',@p0,'K2 CONTACT',9800000001,1)", lCode)
        Run(Sub()
                Forms.MainScreen.SrlUptoReportToolStripMenuItem.PerformClick()
                Try
                    ' Any day of the month selects that month; the heading shows only month and
                    ' year.
                    Forms.frmRepSrl.dtp1.Value = New Date(2031, 1, 20)
                    Forms.frmRepSrl.btnView.PerformClick()
                    Assert.Contains("fromto: AS ON : Jan/2031", Viewer())
                Finally
                    Forms.frmViewReport.Close()
                    Forms.frmRepSrl.Close()
                End Try
            End Sub)
        ' Checked after Run from the rows the report left in tempreporttable under its repmark.
        ' They hold the name, the closing balance cast to 250.00, the mobile and the contact name.
        Assert.Equal("K2 SERIAL PARTY 250.00 9800000001 K2 CONTACT", TestDb.Scalar("select strfield1+' '+cast(decfield1 as varchar(20))+' '+strfield8+' '+strfield9 from tempreporttable where repmark='frmRepSrl' and intfield1=@p0", lCode))
    End Sub

    <Fact>
    Public Sub CommissionPaymentShowsItsBillsPrintsAndMails()
        LoginAsMaster()
        ' The dealer code is the next free one, or 1 on an empty table.
        Dim lDealer = CInt(TestDb.Scalar("select isnull(max(code),0)+1 from dealer"))
        TestDb.Execute("insert into dealer(code,name,trimname,email) values(@p0,'K2 COMM DEALER','K2COMMDEALER','k2comm@mail.example')", lDealer)
        Dim lCode = NewCustomer("K2 COMM PARTY")
        Dim lPTno = CInt(TestDb.Scalar("select isnull(max(vno),0)+1 from sale1 where vtype='PT'"))
        ' The commission payment itself: a PT voucher under slcd DL, with the dealer as acno and
        ' 300 paid.
        TestDb.Execute("insert into sale1(vtype,vno,vdt,slcd,acno,narr1,amt,billamt) values('PT',@p0,'10-Feb-2033','DL',@p1,'K2 COMMISSION FEB',300,300)", lPTno, lDealer)
        ' A 3000 bill through the dealer; NewSale gives it DealerCommPer 10, so its commission is
        ' 3000 × 10 / 100 = 300, the amount paid.
        NewSale("SB", New Date(2033, 2, 2), lCode, 3000, 0, 3000, "O", lDealer)
        ' Links the customer's SB bill to the PT voucher by vtype, number and date, so it lists
        ' under that payment.
        TestDb.Execute("update sale1 set ptvtype='PT',ptvno=@p0,ptvdt='10-Feb-2033' where vtype='SB' and acno=@p1", lPTno, lCode)
        Dim lMailTo As String = ""
        Run(Sub()
                Forms.MainScreen.CommisionPaymentDueToolStripMenuItem.PerformClick()
                Dim f = Forms.frmrepCommPaymentDetail
                Try
                    f.dtpfrom.Value = New Date(2033, 2, 1)
                    f.dtpto.Value = New Date(2033, 2, 28)
                    f.btnView.PerformClick()
                    ' The payment row holds the narration in column 2 and the amount in column 3.
                    Assert.Equal("K2 COMMISSION FEB 300", f.Grid.Item(2, 0).Value & " " & f.Grid.Item(3, 0).Value)
                    ' The bill detail holds party, bill amount 3000, percent 10 and commission
                    ' 300.
                    Assert.Equal("K2 COMM PARTY 3000 10 300", String.Join(" ", f.GridDetails.Item(1, 0).Value, f.GridDetails.Item(3, 0).Value, f.GridDetails.Item(5, 0).Value, f.GridDetails.Item(6, 0).Value))
                    f.btnPrint.PerformClick()
                    ' The printed heading carries the narration, the voucher as PT/number, and its
                    ' date.
                    Assert.Contains("fromto: K2 COMMISSION FEB - PT/" & lPTno & "  DATE : 10-Feb-2033", Viewer())

                    ' Mail: the dealer's address goes to the mail form.
                    Dim t As New Timer With {.Interval = 200}
                    ' A Windows Forms timer ticks on the UI thread's message loop. It can
                    ' therefore reach a mail form opened by the click below, even if the click
                    ' does not return until that form closes.
                    AddHandler t.Tick, Sub()
                                           For Each m In Application.OpenForms.OfType(Of Belmevel.frmEmail)().Where(Function(x) x.Visible).ToList()
                                               ' Stopped at the first visible mail form, so the
                                               ' address is read and the form cancelled only once.
                                               t.Stop()
                                               lMailTo = m.pCustMailAddress
                                               m.btnCancel.PerformClick()
                                           Next
                                       End Sub
                    t.Start()
                    f.btnMail.PerformClick()
                Finally
                    Forms.frmViewReport.Close()
                    f.Close()
                End Try
            End Sub)
        ' Read after Run, once the mail form was cancelled: the dealer's email address is what
        ' reached it.
        Assert.Equal("k2comm@mail.example", lMailTo)
        ' decfield4 of the customer's report row holds the 300 commission.
        Assert.Equal(300D, CDec(TestDb.Scalar("select decfield4 from tempreporttable where repmark='frmrepCommPaymentDetail' and strfield1='K2 COMM PARTY'")))
    End Sub

    <Fact>
    Public Sub Annexure2BExportsTheQuartersTaxInvoicesToExcel()
        LoginAsMaster()
        Dim lCode = NewCustomer("K2 VAT PARTY")
        NewSale("SB", New Date(2032, 5, 5), lCode, 4000, 720, 4720, "O")
        ' A fresh directory on each run, so a file from an earlier run cannot satisfy the read
        ' below.
        Dim lDir = IO.Path.Combine(IO.Path.GetTempPath(), "ReportTests2" & Guid.NewGuid().ToString("N"))
        ' The export's text copy is read from this directory below; the variable is cleared in
        ' Finally so later exports do not land here.
        Environment.SetEnvironmentVariable("EXCEL_SHOWN_DIR", lDir)
        Try
            Run(Sub()
                    Forms.MainScreen.Annxre2BToolStripMenu.PerformClick()
                    Dim f = Forms.frmRepDVat3031
                    f.CmbMonth.SelectedIndex = 0
                    f.CmbYear.SelectedItem = "2032"
                    ' Raised with the year combo as sender once the first month and the year are
                    ' set; the dates then cover the quarter, as checked next.
                    Raise(f, "cmbMonth_DropDownClosed", f.CmbYear, EventArgs.Empty)
                    Assert.Equal("01-Apr-2032 30-Jun-2032", Format(f.dtpFrom.Value, "dd-MMM-yyyy") & " " & Format(f.dtpTo.Value, "dd-MMM-yyyy"))
                    f.CmdExport.PerformClick()
                    f.Close()
                End Sub)
            ' The file name takes the quarter's first month and its year.
            Dim lLines = IO.File.ReadAllLines(IO.Path.Combine(lDir, "Annexure2B_Apr_2032.xls.txt"))
            ' Index 1 holds the column headings.
            Assert.StartsWith("Sl.No" & vbTab & "Period", lLines(1))
            ' The quarter's only bill is Sl.No 1: the party name, type GD, then 4000, tax 720 and
            ' 4000 + 720 = 4720, the amounts NewSale wrote.
            Assert.Equal("1" & vbTab & "203241" & vbTab & vbTab & "K2 VAT PARTY" & New String(CChar(vbTab), 11) & "GD" & vbTab & "0" & vbTab & "4000" & vbTab & "720" & vbTab & "4720" & vbTab & "0", lLines(2))
        Finally
            Environment.SetEnvironmentVariable("EXCEL_SHOWN_DIR", Nothing)
        End Try
    End Sub

    ''' <summary>Picks the call of complaint lCompNo as its search box does.</summary>
    Private Shared Sub FindCall(f As Belmevel.frmCallReportHistory, lCompNo As Integer)
        ' The integer becomes text by implicit conversion, and OK then picks that call.
        f.txtCompNo.Text = lCompNo
        f.btnCompOk.PerformClick()
    End Sub

    <Fact>
    Public Sub CallStartedAttendedAndClosedStaysInTheHistory()
        LoginAsMaster()
        Dim lCode = NewCustomer("K2 CALL PARTY")
        ' The staff takes the next code after the customer; gltype S and the password in gstno are
        ' what closing a call asks for.
        Dim lStaff = CInt(TestDb.Scalar("select max(code)+1 from acm where code > 0"))
        TestDb.Execute("insert into acm(code,slcd,name,trimname,status,gltype,gstno,type) values(@p0,'GL','K2 CALL STAFF','K2CALLSTAFF','','S','K2CALLPW','')", lStaff)
        Dim lCompNo = CInt(TestDb.Scalar("select isnull(max(ComplaintNo),0)+1 from CallReport"))
        ' A call dated today with an empty CallStatus, so it is still open and in the default
        ' list.
        TestDb.Execute("insert into CallReport(acno,CallDate,ComplaintNo,CallTime,CallType,ProblemType,Remark,CallStatus) values(@p0,@p1,@p2,'09:30',1,'LOGIN','CANNOT LOGIN','')", lCode, Today, lCompNo)
        Run(Sub()
                Forms.MainScreen.ToolStripButtonOLC.PerformClick()
                Dim f = Forms.frmCallReportHistory
                Try
                    FindCall(f, lCompNo)
                    Assert.Equal("K2 CALL PARTY CANNOT LOGIN", f.lblName.Text & " " & f.lblCustRemarks.Text)
                    f.btnStartCall.PerformClick()
                    ' The logged-in user is recorded as the one who started the call.
                    Assert.Equal("MASTER", f.lblStartExec.Text)

                    f.btnunattndCalls.PerformClick()
                    f.txtunattndDesc.Text = "NOT REACHABLE"
                    ' The note is saved against the call and shows in the unattended grid.
                    f.btnattndOk.PerformClick()
                    Assert.Equal("NOT REACHABLE", f.GridUnattndCalls.Item("GrDetDesc", 0).Value)

                    ' A wrong staff password closes nothing.
                    f.btnCloseCall.PerformClick()
                    ' No staff holds this password, so closing is refused with a message and the
                    ' pending panel stays open.
                    f.txtUserPwd.Text = "NOSUCH"
                    f.txtDesc.Text = "RESET PASSWORD"
                    f.btnOk.PerformClick()
                    Assert.Contains("Invalid Password", Messages)
                    Assert.True(f.gbPending.Visible)
                    ' The staff's password, typed in lower case, is accepted.
                    f.txtUserPwd.Text = "k2callpw"
                    f.btnOk.PerformClick()
                    Assert.False(f.gbPending.Visible)
                    ' The closing staff's name shows on the call's row.
                    Assert.Equal("K2 CALL STAFF", f.Grid.Item("GrExecName", f.Grid.CurrentRow.Index).Value)

                    ' Starting again on the closed call starts a new one for the customer; it can be deleted.
                    f.btnStartCall.PerformClick()
                    ' A second start on the closed call adds a new call of type CallBack for the
                    ' same customer and puts the grid on it.
                    Assert.Equal("CallBack K2 CALL PARTY", f.Grid.Item("GrCallType", f.Grid.CurrentRow.Index).Value & " " & f.Grid.Item("GrSMName", f.Grid.CurrentRow.Index).Value)
                    ' Yes is set for the delete's confirmation before the click.
                    Answer(DialogResult.Yes)
                    f.btnDelete.PerformClick()
                Finally
                    f.Close()
                End Try
            End Sub)
        ' The closed call keeps status C, the closing staff, the remark and the starter.
        Assert.Equal("C K2 CALL STAFF RESET PASSWORD MASTER", TestDb.Scalar("select CallStatus+' '+ExecName+' '+ExecRemarks+' '+StartExec from CallReport where ComplaintNo=@p0", lCompNo))
        ' Only the first call is left, because the CallBack call was deleted.
        Assert.Equal(1, CInt(TestDb.Scalar("select count(*) from CallReport where acno=@p0", lCode)))
        ' The complaint has exactly one CallBackDt row after the steps above.
        Assert.Equal(1, CInt(TestDb.Scalar("select count(*) from CallBackDt where ComplaintNo=@p0", lCompNo)))
    End Sub

    <Fact>
    Public Sub CallFiltersKeepTheCorporateSouthIndianAndYearsCalls()
        LoginAsMaster()
        Dim lKerala = NewCustomer("K2 CALL KERALA")
        Dim lDelhi = NewCustomer("K2 CALL DELHI", 10)
        Dim lNo = CInt(TestDb.Scalar("select isnull(max(ComplaintNo),0)+1 from CallReport"))
        Dim lSql = "insert into CallReport(acno,CallDate,ComplaintNo,CallTime,CallType,CallStatus) values(@p0,@p1,@p2,'11:00',@p3,'')"
        ' There are three calls: Kerala today with CallType 3, Delhi today with CallType 1, and
        ' Delhi 100 days back with CallType 1.
        TestDb.Execute(lSql, lKerala, Today, lNo, 3)
        TestDb.Execute(lSql, lDelhi, Today, lNo + 1, 1)
        TestDb.Execute(lSql, lDelhi, Today.AddDays(-100), lNo + 2, 1)
        Run(Sub()
                Forms.MainScreen.ToolStripButtonOLC.PerformClick()
                Dim f = Forms.frmCallReportHistory
                ' Lists the grid's complaint numbers in row order, keeping only those from lNo up,
                ' so calls of other tests with lower numbers do not count.
                Dim lShown = Function() String.Join(",", Enumerable.Range(0, f.Grid.RowCount).Select(Function(i) f.Grid.Item("GrComplaintNo", i).Value).Where(Function(v) Val(v) >= lNo))
                Try
                    ' By default only today's two calls show; the one 100 days back is left out.
                    Assert.Equal(lNo & "," & (lNo + 1), lShown())
                    f.chk365.Checked = True
                    ' Ticking chk365 brings in the older call, which the grid lists first.
                    Assert.Equal((lNo + 2) & "," & lNo & "," & (lNo + 1), lShown())
                    f.chkSouthIndia.Checked = True
                    ' South India keeps the Kerala customer (state 18) and drops the Delhi ones
                    ' (state 10).
                    Assert.Equal(lNo & "", lShown())
                    f.chkSouthIndia.Checked = False
                    f.ChkProminent.Checked = True
                    ' ChkProminent keeps only the call with CallType 3.
                    Assert.Equal(lNo & "", lShown())
                    f.ChkProminent.Checked = False
                    f.chk365.Checked = False
                    f.btnShowAll.PerformClick()
                    ' Show All, with every tick cleared, lists all three again in the same order
                    ' as chk365.
                    Assert.Equal((lNo + 2) & "," & lNo & "," & (lNo + 1), lShown())
                Finally
                    f.Close()
                End Try
            End Sub)
    End Sub

End Class
