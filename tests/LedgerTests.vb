' Voucher entry, cash deposited/withdrawn, voucher and cash printing, AMC challans and the ledger view
' (frmLedger): postings, date locks, delete refusals, voucher numbering, bank reconciliation, cheque
' return, receipt date change, sale return, GST status, commission, history, summary and the Excel
' export, on ledgers of each test's own.
Public Class LedgerTests
    Implements IDisposable
    ''' <summary>
    ''' Every voucher is dated on this day. It must fall after the locks the constructor sets
    ''' (gFyearFrom − 1 day), or saves are refused as locked.
    ''' </summary>
    Private Shared ReadOnly VouDate As Date = #12/1/2026#
    ''' <summary>
    ''' Holds the sale, misc, cash and bank lock values as read at construction. Dispose restores
    ''' them by these indexes.
    ''' </summary>
    Private ReadOnly mLocks() As Date

    ''' <summary>Each test starts as MASTER with the locks of a new company (up to the day before the
    ''' year), whatever other tests left in Control; Dispose puts them back.</summary>
    Public Sub New()
        ' Logs in before the globals are read, so gFyearFrom and the locks belong to the logged-in
        ' company.
        LoginAsMaster()
        ' The array's order must match the indexes Dispose uses.
        mLocks = {Belmevel.gSaleLock, Belmevel.gMiscTrnLock, Belmevel.gCashLock, Belmevel.gBankLock}
        ' Locks everything up to the day before the year. CashDeposit… dates a save on exactly
        ' that day to get "Date Locked".
        Belmevel.gSaleLock = Belmevel.gFyearFrom.AddDays(-1)
        Belmevel.gMiscTrnLock = Belmevel.gSaleLock
        Belmevel.gCashLock = Belmevel.gSaleLock
        Belmevel.gBankLock = Belmevel.gSaleLock
    End Sub

    ''' <summary>
    ''' xUnit disposes the test class instance after each test. This undoes changes such as the
    ''' gBankLock set in VoucherSaveRefuses…, even when a test fails.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Belmevel.gSaleLock = mLocks(0)
        Belmevel.gMiscTrnLock = mLocks(1)
        Belmevel.gCashLock = mLocks(2)
        Belmevel.gBankLock = mLocks(3)
    End Sub

    ''' <summary>A ledger of its own with an altercode (GL unless told; gltype "T" is a bank or cash book).</summary>
    Private Shared Function NewAccount(altercode As String, name As String, Optional glType As String = "E", Optional slcd As String = "GL") As Integer
        ' Takes max(code) + 1 over positive codes only, so codes of zero or less never affect it;
        ' a highest code of 812 gives 813. With no positive codes, Scalar returns Nothing and CInt
        ' gives 0.
        Dim lCode = CInt(TestDb.Scalar("select max(code)+1 from acm where code > 0"))
        ' @p2 fills both name and trimname. The account starts with a zero opening balance and dc
        ' 'D'.
        TestDb.Execute("insert into acm(code,altercode,name,trimname,slcd,groupcode,rootcode,sysrec,abop,dc,gltype,status) values(@p0,@p1,@p2,@p2,@p3,0,4,'N',0,'D',@p4,'')",
                       lCode, altercode, name, slcd, glType)
        Return lCode
    End Function

    ''' <summary>Presses a key in a control: runs the form's KeyDown handler of that control, as the key does.</summary>
    Private Shared Sub Press(f As Form, handler As String, ctl As Control, k As Keys)
        ' Looks up the handler by name among non-public instance methods. A misspelled name gives
        ' Nothing from GetMethod, and Invoke then throws.
        f.GetType().GetMethod(handler, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f, {ctl, New KeyEventArgs(k)})
    End Sub

    ''' <summary>Keys one line into the open voucher entry: D/C, altercode and Enter, amount, Add.</summary>
    Private Shared Sub AddLine(dc As String, altercode As String, amt As String)
        ' frmVoucherEntry must already be open, through the menu or through the ledger's Enter.
        Dim f = Forms.frmVoucherEntry
        f.ESPLTBDC.Text = dc
        f.ESPLTBCode.Text = altercode
        ' Enter has to come before the amount, because the form's own KeyDown handler is what
        ' takes in the typed altercode.
        Press(f, "ESPLTBCode_KeyDown", f.ESPLTBCode, Keys.Enter)
        f.ESPLTBAmount.Text = amt
        f.btnAdd.PerformClick()
    End Sub

    ''' <summary>A journal keyed in through Transactions → Voucher Entry and saved. Returns its number.</summary>
    Private Shared Function SaveJournal(drCode As String, crCode As String, amt As String, narr As String) As Integer
        Run(Sub()
                ' Opening the form through the menu gives a new entry on each call, since the
                ' previous one was closed.
                Forms.MainScreen.VoucherEntryMenu.PerformClick()
                Forms.frmVoucherEntry.dtDate.Value = VouDate
                AddLine("D", drCode, amt)
                AddLine("C", crCode, amt)
                Forms.frmVoucherEntry.ESPLTBNarration.Text = narr
                ' Queued before Save so the message box Save raises is answered Yes.
                Answer(DialogResult.Yes)
                Forms.frmVoucherEntry.btnSave.PerformClick()
                ' Closing after the save means the next SaveJournal starts from a fresh form.
                Forms.frmVoucherEntry.Close()
            End Sub)
        ' The number is found by narration, which each test keeps unique, so max(vno) is this
        ' journal's.
        Return CInt(TestDb.Scalar("select max(vno) from trn where vtype='JV' and narr=@p0", narr))
    End Function

    ''' <summary>Opens an account's ledger as the ledger search does (F10), over the financial year.</summary>
    Private Shared Sub OpenLedger(slcd As String, code As Integer, Optional type As String = "")
        Dim f = Forms.frmLedger
        ' Code, mSlcd, Caption and Type are set before ShowForm, as the ledger search does. Type
        ' "T" is passed for bank and cash books.
        f.Code = code
        f.mSlcd = slcd
        f.Caption = ""
        f.Type = type
        Belmevel.ShowForm(f, Forms.MainScreen)
    End Sub

    ''' <summary>The ledger grid's rows as "Vou.No. account Dr Cr balance".</summary>
    Private Shared Function LedgerRows() As String
        Dim g = Forms.frmLedger.Grid
        Dim lRows As New List(Of String)
        ' Rows with an empty first cell are skipped. Column 1 is left out, and one Replace pass
        ' turns each double space (from an empty cell) into a single one.
        For i = 0 To g.RowCount - 1
            If g.Item(0, i).Value & "" <> "" Then lRows.Add(String.Join(" ", g.Item(0, i).Value, g.Item(2, i).Value, g.Item(3, i).Value, g.Item(4, i).Value, g.Item(5, i).Value).Replace("  ", " "))
        Next
        Return String.Join("; ", lRows)
    End Function

    ''' <summary>Puts the ledger's cursor on the first row of the voucher, as a click on it does.</summary>
    Private Shared Sub PointAt(vouNo As String)
        Dim g = Forms.frmLedger.Grid
        For i = 0 To g.RowCount - 1
            ' Stops at the first row with that voucher number, which is the voucher's first line.
            If g.Item(0, i).Value & "" = vouNo Then g.CurrentCell = g.Item(0, i) : Exit For
        Next
        g.Focus()
        ' The ledger acts on the current row through its Grid_KeyUp handler, so a Down key-up is
        ' delivered after setting the cell, as a click does.
        Press(Forms.frmLedger, "Grid_KeyUp", g, Keys.Down)
    End Sub

    Private Shared Function TrnRows(vtype As String, vno As Integer) As String
        Dim lRows As New List(Of String)
        ' Within a srlno, dc desc puts 'Dr' before 'Cr', which is the order the expected strings
        ' use.
        Using cn As New SqlConnection(TestDb.ConnectionString()), cmd As New SqlCommand("select slcd,acno,dc,amt,crslcd,cracno from trn where vtype=@p0 and vno=@p1 order by srlno,dc desc", cn)
            cmd.Parameters.AddWithValue("@p0", vtype)
            cmd.Parameters.AddWithValue("@p1", vno)
            cn.Open()
            Using r = cmd.ExecuteReader()
                While r.Read()
                    ' The amount is written with two decimals, so 150 becomes "150.00". The credit
                    ' account columns close each row.
                    lRows.Add(r(0) & " " & r(1) & " " & r(2) & " " & CDec(r(3)).ToString("0.00") & " " & r(4) & " " & r(5))
                End While
            End Using
        End Using
        Return String.Join("; ", lRows)
    End Function

    <Fact>
    Public Sub JournalPostsBothLinesAndBothLedgersShowIt()
        Dim lExp = NewAccount("LTEXP1", "LT POSTAGE")
        Dim lBank = NewAccount("LTBNK1", "LT BANK ONE", "T")
        ' The expected next JV number is computed before the save. With no JV yet, isnull gives 1.
        Dim lNext = CInt(TestDb.Scalar("select isnull(max(vno),0)+1 from trn where vtype='JV'"))
        Dim lVno = SaveJournal("LTEXP1", "LTBNK1", "150", "LT POSTAGE PAID")
        Assert.Equal(lNext, lVno)
        ' The journal writes two rows, each naming the other account in crslcd/cracno.
        Assert.Equal("GL " & lExp & " Dr 150.00 GL " & lBank & "; GL " & lBank & " Cr 150.00 GL " & lExp, TrnRows("JV", lVno))
        Try
            Run(Sub() OpenLedger("GL", lExp))
            ' The expense ledger shows the bank as the other account, with the 150.00 debit and a
            ' balance of 150.00 Dr.
            Run(Sub() Assert.Equal("JV/" & lVno & " LT BANK ONE 150.00 150.00 Dr", LedgerRows()))
            Run(Sub() Forms.frmLedger.btnExit.PerformClick())
            Run(Sub() OpenLedger("GL", lBank, "T"))
            Run(Sub() Assert.Equal("JV/" & lVno & " LT POSTAGE 150.00 150.00 Cr", LedgerRows()))
        Finally
            Run(Sub() Forms.frmLedger.Close())
        End Try
    End Sub

    <Fact>
    Public Sub VoucherSaveRefusesUnbalancedLinesAndBankLockedDates()
        NewAccount("LTEXP2", "LT TRAVEL")
        NewAccount("LTBNK2", "LT BANK TWO", "T")
        Try
            Run(Sub()
                    Forms.MainScreen.VoucherEntryMenu.PerformClick()
                    Dim f = Forms.frmVoucherEntry
                    f.dtDate.Value = VouDate
                    ' Debits 150 against credits of 100 are unbalanced, so the first save must
                    ' refuse.
                    AddLine("D", "LTEXP2", "150")
                    AddLine("C", "LTBNK2", "100")
                    f.ESPLTBNarration.Text = "LT REFUSED"
                    f.btnSave.PerformClick()
                    Assert.Equal("Debit and Credit totals don't match", Messages.Last())
                    ' A second credit of 50 balances the lines at 150/150, so the next refusal can
                    ' only come from the bank lock.
                    AddLine("C", "LTBNK2", "50")
                    ' The lock is set to the voucher's own day, so a lock date counts as locked.
                    Belmevel.gBankLock = VouDate
                    f.btnSave.PerformClick()
                    ' The date appears in the message as VB's default string for VouDate.
                    Assert.Equal("Bank transactions locked upto " & VouDate, Messages.Last())
                End Sub)
            ' Neither refused save wrote any trn rows.
            Assert.Equal(0, CInt(TestDb.Scalar("select count(*) from trn where narr='LT REFUSED'")))
        Finally
            Run(Sub() Forms.frmVoucherEntry.Close())
        End Try
    End Sub

    <Fact>
    Public Sub VoucherOpenedFromLedgerIsRewrittenUnderItsNumberOrKeptWithoutDeletePassword()
        Dim lExp = NewAccount("LTEXP3", "LT REPAIRS")
        Dim lBank = NewAccount("LTBNK3", "LT BANK THREE", "T")
        Dim lVno = SaveJournal("LTEXP3", "LTBNK3", "200", "LT REPAIRS PAID")
        Try
            Run(Sub()
                    OpenLedger("GL", lExp)
                    PointAt("JV/" & lVno)
                    ' Enter on a ledger row opens the voucher in frmVoucherEntry under its own
                    ' number.
                    Press(Forms.frmLedger, "Grid_KeyDown", Forms.frmLedger.Grid, Keys.Enter)
                    Dim f = Forms.frmVoucherEntry
                    Assert.Equal(lVno.ToString, f.ESPLTBNo.Text)
                    ' Deleting row 0 twice removes both lines, because the second line moves up
                    ' into row 0.
                    For i = 1 To 2
                        f.Grid.CurrentCell = f.Grid.Item(0, 0)
                        Press(f, "Grid_KeyDown", f.Grid, Keys.Delete)
                    Next
                    AddLine("D", "LTEXP3", "250")
                    AddLine("C", "LTBNK3", "250")
                    Answer(DialogResult.Yes)
                    ' The save keeps the voucher's number, so the old rows are replaced rather
                    ' than added to.
                    f.btnSave.PerformClick()
                End Sub)
            Assert.Equal("GL " & lExp & " Dr 250.00 GL " & lBank & "; GL " & lBank & " Cr 250.00 GL " & lExp, TrnRows("JV", lVno))
            ' The ledger reloads when it is active again.
            Run(Sub() Forms.frmLedger.Activate())
            Run(Sub() Assert.Equal("JV/" & lVno & " LT BANK THREE 250.00 250.00 Dr", LedgerRows()))
            Run(Sub()
                    PointAt("JV/" & lVno)
                    Press(Forms.frmLedger, "Grid_KeyDown", Forms.frmLedger.Grid, Keys.Enter)
                    ' Yes answers the delete confirmation, and "NOTIT" goes into the password
                    ' input box that follows.
                    Answer(DialogResult.Yes, "NOTIT")
                    Forms.frmVoucherEntry.btnDelete.PerformClick()
                End Sub)
            Assert.Equal("Password Incorrect", Messages.Last())
            ' The wrong password left both rows of the voucher in place.
            Assert.Equal(2, CInt(TestDb.Scalar("select count(*) from trn where vtype='JV' and vno=@p0", lVno)))
        Finally
            Run(Sub()
                    Forms.frmVoucherEntry.Close()
                    Forms.frmLedger.Close()
                End Sub)
        End Try
    End Sub

    <Fact>
    Public Sub CashDepositShowsInCashAndBankLedgersAndItsPrintingAndLockedDateIsRefused()
        Dim lBank = NewAccount("LTBNK4", "LT BANK FOUR", "T")
        Dim lVno As Integer
        Try
            Run(Sub()
                    Forms.MainScreen.CashDepositedWithdrawnFromBankMenu.PerformClick()
                    Dim f = Forms.frmCashDepositedWithdrawn
                    ' Exit before an amount is typed closes the form.
                    f.btnClose.PerformClick()
                    ' Exit with no amount typed disposes the form, so the menu is clicked again
                    ' and f re-read, giving a new instance.
                    Assert.True(f.IsDisposed)
                    Forms.MainScreen.CashDepositedWithdrawnFromBankMenu.PerformClick()
                    f = Forms.frmCashDepositedWithdrawn
                    f.ESPLTBBankCode.Text = "LTBNK4"
                    Press(f, "ESPLTBBankCode_KeyDown", f.ESPLTBBankCode, Keys.Enter)
                    f.ESPLTBAmount.Text = "4321"
                    ' This is exactly the cash and bank lock date set by the constructor, so the
                    ' save must be refused.
                    f.dtDate.Value = Belmevel.gFyearFrom.AddDays(-1)
                    ' Counting messages first limits the search to those raised by this save.
                    Dim n = Messages.Count
                    f.btnSave.PerformClick()
                    Assert.Contains("Date Locked !!!!", Messages.Skip(n))
                    f.dtDate.Value = VouDate
                    Answer(DialogResult.Yes)
                    f.btnSave.PerformClick()
                End Sub)
            ' The bank account is new, so its only CV row is this deposit.
            lVno = CInt(TestDb.Scalar("select vno from trn where vtype='CV' and acno=@p0", lBank))
            ' The other side of the deposit is account -500, which the ledgers show as CASH IN
            ' HAND.
            Assert.Equal("GL " & lBank & " Dr 4321.00 GL -500; GL -500 Cr 4321.00 GL " & lBank, TrnRows("CV", lVno))
            Run(Sub() OpenLedger("GL", lBank, "T"))
            Run(Sub() Assert.Equal("CV/" & lVno & " CASH IN HAND 4321.00 4321.00 Dr", LedgerRows()))
            Run(Sub() Forms.frmLedger.Close())
            Run(Sub() OpenLedger("GL", -500, "T"))
            ' Contains is used because the cash ledger also lists other tests' entries, which
            ' makes its balance unpredictable.
            Run(Sub() Assert.Contains("CV/" & lVno & " LT BANK FOUR 4321.00 ", LedgerRows()))
            ' Reports → Cash Deposit / Withdrawn Printing lists it and prints it.
            Run(Sub()
                    Forms.MainScreen.CashDepositWithdrawnPrintingMenu.PerformClick()
                    Dim p = Forms.frmCashDepositWithdrawnPrinting
                    p.dtpFrom.Value = VouDate
                    p.dtpTo.Value = VouDate
                    p.btnShow.PerformClick()
                    ' Picks this voucher's row by the number in column 1.
                    Dim r = p.Grid.Rows.Cast(Of DataGridViewRow).First(Function(x) CInt(x.Cells(1).Value) = lVno)
                    Assert.Equal("DEPOSITED LT BANK FOUR 4321.00", r.Cells(2).Value & " " & r.Cells(3).Value & " " & r.Cells(4).Value)
                    p.Grid.CurrentCell = r.Cells(0)
                    Answer(DialogResult.Yes)
                    p.btnPrint.PerformClick()
                End Sub)
            ' The selection names the vtype, the voucher date as text and the number.
            Assert.Equal("{Trn.vtype} = 'CV' and {Trn.vdt} = totext('2026-12-01') and {Trn.vno} = " & lVno, Belmevel.gRPT.RecordSelectionFormula)
        Finally
            Run(Sub()
                    Forms.frmLedger.Close()
                    Forms.frmCashDepositWithdrawnPrinting.Close()
                End Sub)
        End Try
    End Sub

    <Fact>
    Public Sub VoucherPrintingSendsTheChosenVoucherToTheReport()
        NewAccount("LTEXP5", "LT PRINTING")
        NewAccount("LTBNK5", "LT BANK FIVE", "T")
        Dim lVno = SaveJournal("LTEXP5", "LTBNK5", "1500", "LT PRINTED VOUCHER")
        Try
            Run(Sub()
                    Forms.MainScreen.VoucherPrintingMenu.PerformClick()
                    Dim f = Forms.frmVoucherPrinting
                    ' Chooses the first voucher type in the list; the saved journal is then
                    ' expected among the shown rows.
                    f.cmbVtype.SelectedIndex = 0
                    f.dtpFrom.Value = VouDate
                    f.dtpTo.Value = VouDate
                    f.btnShow.PerformClick()
                    For i = 0 To f.Grid.RowCount - 1
                        ' Does not stop on a match, so the last row with this number becomes
                        ' current.
                        If CInt(f.Grid.Item(1, i).Value) = lVno Then f.Grid.CurrentCell = f.Grid.Item(0, i)
                    Next
                    Assert.Equal("LT PRINTING 1500.00", f.Grid.CurrentRow.Cells(2).Value & " " & f.Grid.CurrentRow.Cells(3).Value)
                    Answer(DialogResult.Yes)
                    f.btnPrint.PerformClick()
                End Sub)
            Assert.EndsWith("Voucher.rpt", Belmevel.gRPT.FileName)
            Assert.EndsWith("{Trn.vno} = " & lVno, Belmevel.gRPT.RecordSelectionFormula)
            ' The amount words come from 1500.
            Assert.StartsWith("'Rupees ONE THOUSAND FIVE HUNDRED", Belmevel.gRPT.DataDefinition.FormulaFields("Towords").Text)
        Finally
            Run(Sub() Forms.frmVoucherPrinting.Close())
        End Try
    End Sub

    <Fact>
    Public Sub LedgerExcelExportWritesTheLedgerRows()
        Dim lExp = NewAccount("LTEXP6", "LT STATIONERY")
        NewAccount("LTBNK6", "LT BANK SIX", "T")
        Dim lVno = SaveJournal("LTEXP6", "LTBNK6", "75.50", "LT PENS")
        ' A unique directory for each run. The export's output is read back from Book1.txt in it.
        Dim lDir = IO.Path.Combine(IO.Path.GetTempPath(), "LedgerTests" & Guid.NewGuid().ToString("N"))
        Environment.SetEnvironmentVariable("EXCEL_SHOWN_DIR", lDir)
        Try
            Run(Sub()
                    OpenLedger("GL", lExp)
                    Forms.frmLedger.cmdExcel.PerformClick()
                End Sub)
            Dim lLines = IO.File.ReadAllLines(IO.Path.Combine(lDir, "Book1.txt"))
            Assert.Contains("Name :- LT STATIONERY", lLines)
            ' The amount column shows 75.5, while the balance column keeps two decimals as "75.50
            ' Dr".
            Assert.Contains("1" & vbTab & "JV/" & lVno & vbTab & Format(VouDate, "dd-MMM-yyyy") & vbTab & "LT BANK SIX" & vbTab & "LT PENS" & vbTab & "75.5" & vbTab & vbTab & "75.50 Dr", lLines)
            Assert.Contains(vbTab & vbTab & vbTab & "Closing Balance : " & vbTab & vbTab & "75.5" & vbTab & "0", lLines)
        Finally
            ' Cleared so later tests don't write their exports into this directory.
            Environment.SetEnvironmentVariable("EXCEL_SHOWN_DIR", Nothing)
            Run(Sub() Forms.frmLedger.Close())
        End Try
    End Sub

    <Fact>
    Public Sub BankReconciliationPassesTheVoucherAndSummaryAndHistoryShowIt()
        Dim lExp = NewAccount("LTEXP7", "LT COURIER")
        Dim lBank = NewAccount("LTBNK7", "LT BANK SEVEN", "T")
        Dim lVno = SaveJournal("LTEXP7", "LTBNK7", "60", "LT COURIER PAID")
        Dim lHistory As String = ""
        Try
            Run(Sub()
                    OpenLedger("GL", lBank, "T")
                    PointAt("JV/" & lVno)
                    ' The reconciliation panel acts on the voucher under the cursor, which PointAt
                    ' just set.
                    Forms.frmLedger.btnBankRecon.PerformClick()
                    Assert.True(Forms.frmLedger.GpbBankRecon.Visible)
                    Forms.frmLedger.BtnBankReconSave.PerformClick()
                End Sub)
            ' Saving marks both of the voucher's rows as passed on VouDate.
            Assert.Equal(2, CInt(TestDb.Scalar("select count(*) from trn where vtype='JV' and vno=@p0 and passdt=@p1", lVno, VouDate)))
            Run(Sub()
                    Forms.frmLedger.cmdSummary.PerformClick()
                    Dim g = Forms.frmLdgrPartyWiseSumm.Grid
                    ' The summary for the bank lists the other party with 0.00 debit, 60.00 credit
                    ' and a 60.00 Cr balance.
                    Assert.Equal("LT COURIER 0.00 60.00 60.00 Cr", String.Join(" ", g.Item(0, 0).Value, g.Item(1, 0).Value, g.Item(2, 0).Value, g.Item(3, 0).Value))
                    Forms.frmLdgrPartyWiseSumm.Close()
                End Sub)
            ' F5 shows the voucher's history modally; it is read and closed once it shows.
            Dim t As New Timer With {.Interval = 200}
            ' F5 shows the history modally, so the key press does not return until it closes. This
            ' timer polls the UI thread's loop, reads the history and closes it, which lets Run
            ' return.
            AddHandler t.Tick, Sub()
                                   For Each h In Application.OpenForms.OfType(Of Belmevel.frmViewHistory)().ToList()
                                       If h.Visible Then
                                           t.Stop()
                                           ' Each history row is column 0, a space, columns 1 and
                                           ' 2 joined together, a space, then column 4.
                                           lHistory = h.lblVoucher.Text & " | " & String.Join("; ", h.GridTrn.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells(0).Value & " " & r.Cells(1).Value & r.Cells(2).Value & " " & r.Cells(4).Value))
                                           h.btnClose.PerformClick()
                                       End If
                                   Next
                               End Sub
            Run(Sub()
                    ' The timer is started inside Run, so its ticks run on the UI thread.
                    t.Start()
                    PointAt("JV/" & lVno)
                    Press(Forms.frmLedger, "Grid_KeyDown", Forms.frmLedger.Grid, Keys.F5)
                End Sub)
            ' The pass date is the VouDate saved by reconciliation, shown as dd-MMM-yyyy.
            Dim lPass = Format(VouDate, "dd-MMM-yyyy")
            Assert.Equal("JV/" & lVno & "    Dated : " & lPass & " | LT COURIER 60.00 " & lPass & "; LT BANK SEVEN 60.00 " & lPass, lHistory)
        Finally
            Run(Sub() Forms.frmLedger.Close())
        End Try
    End Sub

    <Fact>
    Public Sub ChequeReturnPostsTheReversalAndLockedRowsCannotBeDeleted()
        ' A customer (CL) with no altercode and no gltype.
        Dim lCust = NewAccount("", "LT CHEQUE PARTY", "", "CL")
        ' Adding 900 to the highest RT number keeps this receipt's number clear of others.
        Dim lVno = CInt(TestDb.Scalar("select isnull(max(vno),0)+900 from sale1 where vtype='RT'"))
        ' A 500 cheque receipt, with two trn rows between the customer and GL 3170.
        TestDb.Execute("insert into sale1(vtype,vno,vdt,slcd,acno,billamt,amtrecd,mode,status,chqno) values('RT',@p0,@p1,'CL',@p2,500,500,'Q','','654321')", lVno, VouDate, lCust)
        TestDb.Execute("insert into trn(vtype,vno,vdt,slcd,acno,amt,dc,narr,status,crslcd,cracno,cash,srlno) values('RT',@p0,@p1,'CL',@p2,500,'Cr','CHQ. 654321 RECEIVED','S','GL',3170,'N',1)", lVno, VouDate, lCust)
        TestDb.Execute("insert into trn(vtype,vno,vdt,slcd,acno,amt,dc,narr,status,crslcd,cracno,cash,srlno) values('RT',@p0,@p1,'GL',3170,500,'Dr','CHQ. 654321 RECEIVED','S','CL',@p2,'N',2)", lVno, VouDate, lCust)
        ' This transfer is dated 20 days before the year, behind the sale lock, so deleting it
        ' must be refused.
        TestDb.Execute("insert into trn(vtype,vno,vdt,slcd,acno,amt,dc,narr,status,crslcd,cracno,cash,srlno) values('TR',@p0,@p1,'CL',@p2,10,'Dr','LT OLD TRANSFER','S','GL',3170,'N',1)", lVno, Belmevel.gFyearFrom.AddDays(-20), lCust)
        ' A receipt of the year before under the same number, which the date change leaves alone.
        TestDb.Execute("insert into sale1(vtype,vno,vdt,slcd,acno,billamt,amtrecd,mode,status,chqno) values('RT',@p0,@p1,'CL',@p2,70,70,'Q','','111111')", lVno, VouDate.AddYears(-1), lCust)
        TestDb.Execute("insert into trn(vtype,vno,vdt,slcd,acno,amt,dc,narr,status,crslcd,cracno,cash,srlno) values('RT',@p0,@p1,'CL',@p2,70,'Cr','LT LAST YEAR','S','GL',3170,'N',1)", lVno, VouDate.AddYears(-1), lCust)
        Try
            Run(Sub()
                    Dim f = Forms.frmLedger
                    f.pWithValues = True
                    ' Starting 30 days before the year brings the locked transfer into the
                    ' listing.
                    f.dtpFrom.Value = Belmevel.gFyearFrom.AddDays(-30)
                    f.dtpTo.Value = Belmevel.gFyearTo
                    OpenLedger("CL", lCust)
                    PointAt("TR/" & lVno)
                    Press(f, "Grid_KeyDown", f.Grid, Keys.Delete)
                    Assert.Equal("Can't Delete, Date locked...", Messages.Last())
                    PointAt("RT/" & lVno)
                    f.btnRTDateChange.PerformClick()
                    f.dtpRTDCNew.Value = VouDate.AddDays(1)
                    ' Moves the receipt to the day after VouDate. The assertions check that its
                    ' sale1 row and both trn rows follow.
                    f.btnRTDCOK.PerformClick()
                    Assert.False(f.gbRTDateChange.Visible)
                    PointAt("RT/" & lVno)
                    Assert.True(f.btnChkReturn.Visible)
                    f.btnChkReturn.PerformClick()
                    Assert.Equal("Cheque No. 654321", f.lblChqNo.Text)
                    f.DTp1.Value = VouDate.AddDays(3)
                    ' The return is dated three days after VouDate and is posted as RQ under the
                    ' receipt's number.
                    f.btnChkreturnsave.PerformClick()
                    Assert.False(f.Gpb1.Visible)
                    ' The ledger reloads and shows the RQ row against the bank account.
                    Assert.Contains("RQ/" & lVno & " BANK ACCOUNT 500.00 ", LedgerRows())
                End Sub)
            ' The locked transfer still exists.
            Assert.Equal(1, CInt(TestDb.Scalar("select count(*) from trn where vtype='TR' and vno=@p0", lVno)))
            Assert.Equal("CL " & lCust & " Dr 500.00 GL 3170; GL 3170 Cr 500.00 CL " & lCust, TrnRows("RQ", lVno))
            ' The returned receipt is marked 'R'.
            Assert.Equal("R", TestDb.Scalar("select status from sale1 where vtype='RT' and vno=@p0", lVno))
            ' 3 = the two trn rows plus the one sale1 row, all now on the new date.
            Assert.Equal(3, CInt(TestDb.Scalar("select count(*) from trn where vtype='RT' and vno=@p0 and vdt=@p1", lVno, VouDate.AddDays(1))) + CInt(TestDb.Scalar("select count(*) from sale1 where vtype='RT' and vno=@p0 and vdt=@p1", lVno, VouDate.AddDays(1))))
            ' The last-year receipt with the same number kept its date.
            Assert.Equal(1, CInt(TestDb.Scalar("select count(*) from trn where vtype='RT' and vno=@p0 and vdt=@p1", lVno, VouDate.AddYears(-1))))
        Finally
            Run(Sub() Forms.frmLedger.Close())
        End Try
    End Sub

    <Fact>
    Public Sub SaleBillCorrectionsFromTheLedger()
        Dim lCust = NewAccount("", "LT BILL PARTY", "", "CL")
        TestDb.Execute("update acm set gstno='07LTAAA1111A1Z1' where slcd='CL' and code=@p0", lCust)
        ' A new salesman number, or 1 when sman is empty.
        Dim lSMan = CInt(TestDb.Scalar("select isnull(max(code),0)+1 from sman"))
        TestDb.Execute("insert into sman(code,name,altercode,trimname,status,acmcode,commision) values(@p0,'LT SALESMAN','','LT SALESMAN','',0,5)", lSMan)
        Dim lVno = CInt(TestDb.Scalar("select isnull(max(vno),0)+1 from sale1 where vtype='SB'"))
        ' The bill starts with taxretinv 'R', an empty gstno and a 5% commission.
        TestDb.Execute("insert into sale1(vtype,vno,vdt,slcd,acno,qty,rate,amt,billamt,amtrecd,status,sman,smancommper,dealer,dealercommper,gstno,taxretinv) values('SB',@p0,@p1,'CL',@p2,1,1000,1000,1180,0,'',@p3,5,0,0,'','R')", lVno, VouDate, lCust, lSMan)
        TestDb.Execute("insert into trn(vtype,vno,vdt,slcd,acno,amt,dc,narr,status,crslcd,cracno,cash,srlno) values('SB',@p0,@p1,'CL',@p2,1180,'Dr','LT BILL','S','SA',-20,'N',1)", lVno, VouDate, lCust)
        TestDb.Execute("insert into trn(vtype,vno,vdt,slcd,acno,amt,dc,narr,status,crslcd,cracno,cash,srlno) values('SB',@p0,@p1,'SA',-20,1180,'Cr','LT BILL','S','CL',@p2,'N',2)", lVno, VouDate, lCust)
        Try
            Run(Sub()
                    Dim f = Forms.frmLedger
                    OpenLedger("CL", lCust)
                    PointAt("SB/" & lVno)
                    Assert.Equal("5%", f.lblSManCommPer.Text)
                    ' Queued before the double-click, so its input box gets "7".
                    Answer("7")
                    ' Calls the label's DoubleClick handler directly, since no click can be
                    ' performed on a label.
                    f.GetType().GetMethod("lblSManCommPer_DoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f, {f.lblSManCommPer, EventArgs.Empty})
                    Assert.Equal("7%", f.lblSManCommPer.Text)
                    f.btnSaleRet.PerformClick()
                    f.dtpSaleRt.Value = VouDate.AddDays(2)
                    ' The return is dated two days after VouDate.
                    f.btnSaleRtOk.PerformClick()
                    Assert.Contains("SR/", LedgerRows())
                    PointAt("SB/" & lVno)
                    Answer(DialogResult.Yes)
                    ' The status change targets the bill under the cursor, so PointAt comes first.
                    f.btnChangeGSTStatus.PerformClick()
                    Assert.Equal("Updation Completed ....", Messages.Last())
                End Sub)
            Assert.Equal(7, CInt(TestDb.Scalar("select smancommper from sale1 where vtype='SB' and vno=@p0", lVno)))
            ' After the change the bill carries taxretinv 'T' and the account's gstno.
            Assert.Equal("T 07LTAAA1111A1Z1", TestDb.Scalar("select taxretinv+' '+gstno from sale1 where vtype='SB' and vno=@p0", lVno))
            Dim lSR = CInt(TestDb.Scalar("select vno from sale1 where vtype='SR' and acno=@p0", lCust))
            Assert.Equal("SA -20 Dr 1180.00 CL " & lCust & "; CL " & lCust & " Cr 1180.00 SA -20", TrnRows("SR", lSR))
            ' The return is adjusted against the bill for its full 1180.
            Assert.Equal(1180, CInt(TestDb.Scalar("select amt from adjustment where vtype='SR' and vno=@p0 and avtype='SB' and avno=@p1", lSR, lVno)))
        Finally
            Run(Sub() Forms.frmLedger.Close())
        End Try
    End Sub

    <Fact>
    Public Sub AmcBillGenerationPostsAChallanForACustomerDueThisMonth()
        Dim lCust = NewAccount("", "LT AMC PARTY", "", "CL")
        ' amcdate is one year before gServerDate, and sca 'A' with amcamount 1200 makes the
        ' customer one the test expects to be billed.
        TestDb.Execute("update acm set sca='A',amcamount=1200,amcdate=@p1 where slcd='CL' and code=@p0", lCust, Belmevel.gServerDate.AddYears(-1))
        Run(Sub()
                ' Queued before the menu click, because the generation asks a Yes/No question as
                ' it runs.
                Answer(DialogResult.Yes)
                Forms.MainScreen.AMCBillGenarationMenu.PerformClick()
            End Sub)
        ' The challan is found by its S0 type, AMC status, narration and amount.
        Dim lVno = CInt(TestDb.Scalar("select vno from sale1 where vtype='S0' and acno=@p0 and status='AMC' and narr1='Challan-AMC' and billamt=1200", lCust))
        ' Only the customer's debit row is asserted, posted against SA -21.
        Assert.Equal("CL " & lCust & " Dr 1200.00 SA -21", TrnRows("S0", lVno))
    End Sub
End Class
