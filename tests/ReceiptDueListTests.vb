Imports System.Reflection

''' <summary>Receipt entry (frmReceipt) and the due list (Reports, Management, Due List: frmRepDueList,
''' frmDueList). Each test seeds its own customers (codes 920xx) with bills and receipts as the sale and
''' receipt saves write them.</summary>
Public Class ReceiptDueListTests
    <Fact>
    Public Sub ReceiptAdjustedAgainstABillLowersItsDueInTheDueList()
        LoginAsMaster()
        Area(9201, "RDL AREA ONE") : Area(9202, "RDL AREA TWO")
        Customer(92011, "RDL ALPHA", 9201) : Customer(92012, "RDL BETA", 9202)
        Bill(9211, New Date(2026, 5, 10), 92011, 11800, 0, "")
        Bill(9212, New Date(2026, 6, 10), 92011, 5900, 0, "C")
        Bill(9213, New Date(2026, 7, 10), 92011, 3000, 3000, "")
        Bill(9214, New Date(2026, 7, 10), 92012, 4000, 0, "")
        Receipt(9211, New Date(2026, 8, 14), 92011, 8000)
        Try
            Run(Sub()
                    Forms.MainScreen.DueListMenu.PerformClick()
                    Forms.frmRepDueList.btnArea.PerformClick()
                    Forms.frmAreaSearch.txtSearch.Text = "RDL AREA ONE"
                    Handler(Forms.frmAreaSearch, "txtSearch_KeyDown", New KeyEventArgs(Keys.Enter))
                    Assert.Equal("RDL AREA ONE", Forms.frmRepDueList.lblArea.Text)
                    Forms.frmRepDueList.btnShow.PerformClick()
                    ' Only the area's open items: the cancelled and the fully received bill and the other
                    ' area's bill are left out.
                    Assert.Equal({"SB/9211 11,800 ", "RT/9211  8000.00"}, DueRows())
                    Dim g = Forms.frmDueList.Grid
                    g.CurrentCell = g(1, 1)
                    Handler(Forms.frmDueList, "Grid_KeyDown", New KeyEventArgs(Keys.Enter))
                    ' The receipt opens with its open amount offered against the party's open bill.
                    Assert.True(Forms.frmReceipt.Visible)
                    Assert.Equal("SB/9211", Forms.frmReceipt.GridAdj(1, 0).Value)
                    Assert.Equal("8000.00", Forms.frmReceipt.ESPLTBAdjEntry.Text)
                    Handler(Forms.frmReceipt, "ESPLTBAdjEntry_KeyDown", New KeyEventArgs(Keys.Enter))
                End Sub)
            Assert.Equal("Adjustment Saved", Messages.Last())
            Assert.Equal(8000D, CDec(TestDb.Scalar("select amtrecd from Sale1 where vtype='SB' and vno=9211")))
            Assert.Equal(8000D, CDec(TestDb.Scalar("select amtrecd from Sale1 where vtype='RT' and vno=9211")))
            Assert.Equal(8000D, CDec(TestDb.Scalar("select amt from Adjustment where vtype='RT' and vno=9211 and avtype='SB' and avno=9211")))
            Run(Sub()
                    Forms.frmDueList.btnClose.PerformClick()
                    Forms.frmRepDueList.btnShow.PerformClick()
                    Assert.Equal({"SB/9211 3,800 "}, DueRows())
                End Sub)
        Finally
            CloseForms()
        End Try
    End Sub

    ''' <summary>A cheque receipt against a bill credits the party and debits the bank; the bill takes only
    ''' what it owes and the rest of the receipt stays open. A paid PCAPP bill makes its year positive.</summary>
    <Fact>
    Public Sub ChequeReceiptAgainstABillPostsPartyCreditAndBankDebit()
        LoginAsMaster()
        Customer(92021, "RDL GAMMA", 0)
        TestDb.Execute("update Acm set pcappyear = -2026 where code = 92021")
        Bill(9221, New Date(2026, 6, 15), 92021, 11800, 0, "PCAPP")
        Dim lVno As Long
        Try
            Run(Sub()
                    Dim f = NewReceipt("RDL GAMMA")
                    Assert.Equal("SB/9221", f.GridUF(1, 0).Value)
                    f.GridUF.CurrentCell = f.GridUF(0, 0)
                    Handler(f, "GridUF_CellClick", New DataGridViewCellEventArgs(0, 0))
                    Assert.Equal("11800.00", f.ESPLTBAmount.Text)
                    f.rbCheque.PerformClick()
                    f.dtDate.Value = New Date(2026, 9, 15)
                    f.ESPLTBChqNo.Text = "654321"
                    f.ESPLTBAmount.Text = "13000"
                    f.ESPLTBNarr1.Text = "CHQ. 654321"
                    lVno = Val(f.ESPLTBNo.Text)
                    f.btnSave.PerformClick()
                End Sub)
            Assert.Equal(13000D, CDec(TestDb.Scalar("select billamt from Sale1 where vtype='RT' and vno=@p0 and acno=92021 and mode='Q' and chqno='654321'", lVno)))
            Assert.Equal(11800D, CDec(TestDb.Scalar("select amtrecd from Sale1 where vtype='RT' and vno=@p0", lVno)))
            Assert.Equal(11800D, CDec(TestDb.Scalar("select amtrecd from Sale1 where vtype='SB' and vno=9221")))
            Assert.Equal(11800D, CDec(TestDb.Scalar("select amt from Adjustment where vtype='RT' and vno=@p0 and avtype='SB' and avno=9221", lVno)))
            Assert.Equal(2, CInt(TestDb.Scalar("select count(*) from Trn where vtype='RT' and vno=@p0", lVno)))
            Assert.Equal(13000D, CDec(TestDb.Scalar("select amt from Trn where vtype='RT' and vno=@p0 and slcd='CL' and acno=92021 and dc='Cr' and crslcd='GL' and cracno=3170", lVno)))
            Assert.Equal(13000D, CDec(TestDb.Scalar("select amt from Trn where vtype='RT' and vno=@p0 and slcd='GL' and acno=3170 and dc='Dr' and crslcd='CL' and cracno=92021", lVno)))
            Assert.Equal(2026, CInt(TestDb.Scalar("select pcappyear from Acm where code = 92021")))
        Finally
            CloseForms()
        End Try
    End Sub

    ''' <summary>Deleting a receipt gives its bill back all it paid (two adjustments on the bill) and removes
    ''' its rows; a receipt dated before the financial year is refused.</summary>
    <Fact>
    Public Sub DeleteRestoresTheBillAndRefusesAReceiptBeforeTheYear()
        LoginAsMaster()
        Customer(92031, "RDL DELTA", 0)
        Bill(9231, New Date(2026, 6, 1), 92031, 5900, 5900, "")
        Receipt(9231, New Date(2026, 7, 10), 92031, 5900)
        TestDb.Execute("update Sale1 set amtrecd = 5900 where vtype='RT' and vno=9231")
        TestDb.Execute("insert into Adjustment(vtype,vno,vdt,avtype,avno,avdt,amt,slcd,acno,status) values('RT',9231,@p0,'SB',9231,@p1,2000,'CL',92031,'Q')", New Date(2026, 7, 10), New Date(2026, 6, 1))
        TestDb.Execute("insert into Adjustment(vtype,vno,vdt,avtype,avno,avdt,amt,slcd,acno,status) values('RT',9231,@p0,'SB',9231,@p1,3900,'CL',92031,'Q')", New Date(2026, 7, 10), New Date(2026, 6, 1))
        Receipt(9232, New Date(2026, 3, 20), 92031, 700)
        Try
            Run(Sub()
                    Belmevel.OpenTransaction("RT", New Date(2026, 3, 20), 9232, Forms.MainScreen, "")
                    Forms.frmReceipt.btnDelete.PerformClick()
                    Assert.Equal("Can't Delete, Date locked...", Messages.Last())
                    Forms.frmReceipt.btnExit.PerformClick()
                End Sub)
            CloseForms()
            Run(Sub()
                    Belmevel.OpenTransaction("RT", New Date(2026, 7, 10), 9231, Forms.MainScreen, "")
                    Assert.True(Forms.frmReceipt.btnDelete.Visible)
                    Forms.frmReceipt.btnDelete.PerformClick()
                End Sub)
            Assert.Equal(2, CInt(TestDb.Scalar("select count(*) from Trn where vtype='RT' and vno=9232")))
            Assert.Equal(0D, CDec(TestDb.Scalar("select amtrecd from Sale1 where vtype='SB' and vno=9231")))
            Assert.Equal(0, CInt(TestDb.Scalar("select count(*) from Sale1 where vtype='RT' and vno=9231")))
            Assert.Equal(0, CInt(TestDb.Scalar("select count(*) from Trn where vtype='RT' and vno=9231")))
            Assert.Equal(0, CInt(TestDb.Scalar("select count(*) from Adjustment where vtype='RT' and vno=9231")))
        Finally
            CloseForms()
        End Try
    End Sub

    ''' <summary>The party's due list from the customer search (F5) can transfer its open receipt to a bill of
    ''' another unit of the same customer: a TR voucher moves the amount between the two ledgers and both
    ''' Sale1 rows record it.</summary>
    <Fact>
    Public Sub OpenReceiptIsTransferredToABillOfAnotherUnit()
        LoginAsMaster()
        Customer(92051, "RDL ZETA MAIN", 0) : Customer(92052, "RDL ZETA BRANCH", 0)
        TestDb.Execute("update Acm set cunit = 92051 where code = 92052")
        Bill(9251, New Date(2026, 9, 1), 92052, 3000, 0, "")
        Receipt(9251, New Date(2026, 8, 14), 92051, 5000)
        Try
            Run(Sub()
                    Search("RDL ZETA MAIN").btnDueList.PerformClick()
                    Assert.Equal({"RT/9251  5000.00"}, DueRows())
                    Forms.frmDueList.btnTrfToOthrAcc.PerformClick()
                    Assert.Equal("SB/9251 RDL ZETA BRANCH", Forms.frmDueList.Grid2(1, 0).Value & " " & Forms.frmDueList.Grid2(2, 0).Value)
                    Forms.frmDueList.BtnTrfAdjust.PerformClick()
                    Assert.Equal({"RT/9251  2000.00"}, DueRows())
                End Sub)
            Dim lTr = TestDb.Scalar("select vno from Adjustment where vtype='TR' and avtype='SB' and avno=9251")
            Assert.Equal(3000D, CDec(TestDb.Scalar("select amt from Adjustment where vtype='TR' and vno=@p0 and avtype='RT' and avno=9251", lTr)))
            Assert.Equal(3000D, CDec(TestDb.Scalar("select amtrecd from Sale1 where vtype='SB' and vno=9251")))
            Assert.Equal(3000D, CDec(TestDb.Scalar("select amtrecd from Sale1 where vtype='RT' and vno=9251")))
            Assert.Equal(3000D, CDec(TestDb.Scalar("select amt from Trn where vtype='TR' and vno=@p0 and acno=92051 and dc='Dr' and cracno=92052", lTr)))
            Assert.Equal(3000D, CDec(TestDb.Scalar("select amt from Trn where vtype='TR' and vno=@p0 and acno=92052 and dc='Cr' and cracno=92051", lTr)))
        Finally
            CloseForms()
        End Try
    End Sub

    <Fact>
    Public Sub ReceiptDatedBeforeTheYearIsNotSaved()
        LoginAsMaster()
        Customer(92041, "RDL EPSILON", 0)
        Try
            Run(Sub()
                    Dim f = NewReceipt("RDL EPSILON")
                    f.GridUF.CurrentCell = f.GridUF(0, 0)
                    Handler(f, "GridUF_CellClick", New DataGridViewCellEventArgs(0, 0))
                    f.dtDate.Value = New Date(2026, 3, 20)
                    f.ESPLTBAmount.Text = "1000"
                    f.ESPLTBNarr1.Text = "CASH"
                    Dim lFrom = Messages.Count
                    f.btnSave.PerformClick()
                    Assert.Contains("Date Locked !!!!", Messages.Skip(lFrom))
                    Assert.True(f.Visible)
                End Sub)
            Assert.Equal(0, CInt(TestDb.Scalar("select count(*) from Trn where acno = 92041")))
        Finally
            CloseForms()
        End Try
    End Sub

    ''' <summary>Petty cash (Cancel) receipts, written to Trn only, take their numbers from their Trn rows: two
    ''' on one date get two voucher keys.</summary>
    <Fact>
    Public Sub PettyCashReceiptsOnOneDateGetTheirOwnNumbers()
        LoginAsMaster()
        Customer(92061, "RDL ETA", 0)
        Dim lNos As New List(Of Long)
        Try
            For Each lAmt In {"50", "70"}
                Run(Sub()
                        Dim f = NewReceipt("RDL ETA")
                        f.GridUF.CurrentCell = f.GridUF(0, 0)
                        Handler(f, "GridUF_CellClick", New DataGridViewCellEventArgs(0, 0))
                        f.rbPettyCash.PerformClick()
                        f.ESPLTBAmount.Text = lAmt
                        f.ESPLTBNarr1.Text = "PETTY CASH"
                        lNos.Add(Val(f.ESPLTBNo.Text))
                        f.btnSave.PerformClick()
                    End Sub)
            Next
            Assert.Equal(lNos(0) + 1, lNos(1))
            Assert.Equal(2, CInt(TestDb.Scalar("select count(distinct vno) from Trn where vtype='R0' and acno=92061")))
            ' Opened from the ledger, the first shows what was saved (from its Trn rows: R0 has no Sale1 row); its
            ' Delete removes it alone and closes the form.
            Run(Sub()
                    Belmevel.OpenTransaction("R0", CDate(TestDb.Scalar("select vdt from Trn where vtype='R0' and vno=@p0 and acno=92061", lNos(0))), lNos(0), Forms.MainScreen, "CL")
                    Dim f = Forms.frmReceipt
                    Assert.Equal("RDL ETA 50.00 PETTY CASH True", f.lblPartyName.Text & " " & f.ESPLTBAmount.Text & " " & f.ESPLTBNarr1.Text & " " & f.rbPettyCash.Checked)
                    Answer(DialogResult.Yes)
                    f.btnDelete.PerformClick()
                    Assert.True(f.IsDisposed)
                End Sub)
            Assert.Equal(lNos(1), CLng(TestDb.Scalar("select vno from Trn where vtype='R0' and acno=92061")))
        Finally
            CloseForms()
        End Try
    End Sub

    ''' <summary>Exit before an amount closes a new receipt. A bill picked with the keys is the one the receipt
    ''' is adjusted against: Down moves one row, and Enter picks it and stays on it.</summary>
    <Fact>
    Public Sub BillPickedWithTheKeysGetsTheReceipt()
        LoginAsMaster()
        Customer(92071, "RDL THETA", 0)
        Bill(9271, New Date(2026, 6, 1), 92071, 780, 0, "")
        Bill(9272, New Date(2026, 6, 2), 92071, 500, 0, "")
        Try
            Run(Sub()
                    Dim f = NewReceipt("RDL THETA")
                    f.btnExit.PerformClick()
                    Assert.True(f.IsDisposed)
                    f = NewReceipt("RDL THETA")
                    Fire(f.GridUF, "KeyDown", New KeyEventArgs(Keys.Down))
                    Fire(f.GridUF, "KeyDown", New KeyEventArgs(Keys.Enter))
                    Assert.Equal("Against SB/9272 dt. 02-Jun-2026", f.lblDesc.Text)
                    f.ESPLTBAmount.Text = "100"
                    f.ESPLTBNarr1.Text = "KEYS"
                    f.btnSave.PerformClick()
                End Sub)
            Assert.Equal(100D, CDec(TestDb.Scalar("select amt from Adjustment where avtype='SB' and avno=9272")))
        Finally
            CloseForms()
        End Try
    End Sub

    ''' <summary>Enter in the party's ledger opens the highlighted bill and leaves the highlight on it; the
    ''' bill's Exit returns to that row.</summary>
    <Fact>
    Public Sub BillOpenedFromTheLedgerReturnsToItsRow()
        LoginAsMaster()
        Area(9208, "RDL AREA EIGHT")
        Customer(92081, "RDL IOTA", 9208)
        TestDb.Execute("update Acm set regdate=@p0,amcdate=@p0 where code=92081", New Date(2025, 4, 1))
        Bill(9280, New Date(2026, 3, 10), 92081, 500, 0, "")
        Bill(9281, New Date(2026, 6, 1), 92081, 1000, 0, "")
        Bill(9282, New Date(2026, 6, 2), 92081, 2000, 0, "")
        Try
            Run(Sub()
                    Dim l = Forms.frmLedger
                    l.Code = 92081 : l.mSlcd = "CL" : l.Caption = "RDL IOTA" : l.Type = ""
                    Belmevel.ShowForm(l, Forms.MainScreen)
                    Fire(l.lblSubtract, "Click", EventArgs.Empty)
                    l.Grid.CurrentCell = l.Grid(0, 1)
                    Fire(l.Grid, "KeyDown", New KeyEventArgs(Keys.Enter))
                    Assert.Equal("9281 1", Forms.frmSale.ESPLTBNo.Text & " " & l.Grid.CurrentRow.Index)
                    Forms.frmSale.btnExit.PerformClick()
                End Sub)
            ' The period widened by (-) stays, and so does the bill's row.
            Run(Sub() Assert.Equal("01-Apr-2025 SB/9281", Format(Forms.frmLedger.dtpFrom.Value, "dd-MMM-yyyy") & " " & Forms.frmLedger.Grid.CurrentRow.Cells(0).Value))
        Finally
            Run(Sub() Forms.frmLedger.Close())
            CloseForms()
        End Try
    End Sub

    ''' <summary>Opens the customer search (Masters, Customer) on the party named.</summary>
    Private Function Search(name As String) As Belmevel.frmCustomerSearch
        Forms.frmReceipt.Dispose()
        Forms.MainScreen.CustomerMenu.PerformClick()
        Forms.frmCustomerSearch.txtSearch.Text = name
        Return Forms.frmCustomerSearch
    End Function

    ''' <summary>A new receipt for the party, from its Receipt (F8) button in the customer search.</summary>
    Private Function NewReceipt(name As String) As Belmevel.frmReceipt
        Search(name).btnReceipt.PerformClick()
        Return Forms.frmReceipt
    End Function

    ''' <summary>Trn.No., debit and credit of the due list rows (on the UI thread).</summary>
    Private Function DueRows() As String()
        Dim g = Forms.frmDueList.Grid
        Return Enumerable.Range(0, g.RowCount).Where(Function(i) Val(g(12, i).Value & "") <> 0).
            Select(Function(i) CStr(g(3, i).Value & " " & g(6, i).Value & " " & g(7, i).Value)).ToArray()
    End Function

    ''' <summary>Calls a form's handler the way its control's event does (keys and cell clicks have no
    ''' other way in under Xvfb).</summary>
    Private Sub Handler(target As Form, name As String, e As EventArgs)
        target.GetType().GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(target, {Nothing, e})
    End Sub

    ''' <summary>Closes the forms of these jobs and disposes their default instances: under Mono a closed
    ''' form can still be the instance the next test gets, so each test starts from a new one.</summary>
    Private Sub CloseForms()
        Run(Sub()
                For Each f As Form In {Forms.frmReceipt, Forms.frmDueList, Forms.frmRepDueList, Forms.frmAreaSearch, Forms.frmCustomerSearch}
                    f.Close()
                    f.Dispose()
                Next
            End Sub)
    End Sub

    Private Sub Area(code As Integer, name As String)
        TestDb.Execute("insert into Area(code,name,trimname) values(@p0,@p1,@p2)", code, name, name.Replace(" ", ""))
    End Sub

    Private Sub Customer(code As Integer, name As String, area As Integer)
        TestDb.Execute("insert into Acm(code,slcd,name,trimname,area,dc) values(@p0,'CL',@p1,@p2,@p3,'D')", code, name, name.Replace(" ", ""), area)
    End Sub

    ''' <summary>A sale bill as the sale save writes it: the Sale1 row and the party's debit.</summary>
    Private Sub Bill(vno As Integer, vdt As Date, acno As Integer, amt As Decimal, recd As Decimal, status As String)
        TestDb.Execute("insert into Sale1(vtype,vno,vdt,slcd,acno,qty,rate,amt,billamt,amtrecd,narr1,status) values('SB',@p0,@p1,'CL',@p2,1,@p3,@p3,@p3,@p4,'RDL BILL',@p5)", vno, vdt, acno, amt, recd, status)
        TestDb.Execute("insert into Trn(vtype,vno,vdt,slcd,acno,amt,dc,narr,status,crslcd,cracno,cash) values('SB',@p0,@p1,'CL',@p2,@p3,'Dr','INVOICE','S','SA',-20,'N')", vno, vdt, acno, amt)
    End Sub

    ''' <summary>A cheque receipt on account as the receipt save writes it: the Sale1 row, the party's credit
    ''' and the bank's debit.</summary>
    Private Sub Receipt(vno As Integer, vdt As Date, acno As Integer, amt As Decimal)
        TestDb.Execute("insert into Sale1(vtype,vno,vdt,slcd,acno,billamt,amtrecd,narr1,mode,chqno,chqdt,dealer,pisno,postdt,ptvno) values('RT',@p0,@p1,'CL',@p2,@p3,0,'CHQ. 111111','Q','111111',@p1,0,1,@p1,3170)", vno, vdt, acno, amt)
        TestDb.Execute("insert into Trn(vtype,vno,vdt,slcd,acno,amt,dc,narr,status,crslcd,cracno,cash) values('RT',@p0,@p1,'CL',@p2,@p3,'Cr','CHQ. 111111','S','GL',3170,'N')", vno, vdt, acno, amt)
        TestDb.Execute("insert into Trn(vtype,vno,vdt,slcd,acno,amt,dc,narr,status,crslcd,cracno,cash) values('RT',@p0,@p1,'GL',3170,@p3,'Dr','CHQ. 111111','S','CL',@p2,'N')", vno, vdt, acno, amt)
    End Sub
End Class
