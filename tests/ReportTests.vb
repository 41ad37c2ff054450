' Financial reports: balance sheet with its drill-downs, trial balance, sundry debtors, trial mismatch
' and ledger printing, on ledgers and vouchers of each test's own.
Public Class ReportTests

    ''' <summary>A group of its own under a balance-sheet root, as the group master adds one.</summary>
    Private Shared Function NewGroup(name As String, under As Integer) As Integer
        ' Takes one past the highest group code, so the new group never reuses a code; the name
        ' goes into both name and trimname through the same @p1 parameter.
        Dim lCode = CInt(TestDb.Scalar("select max(code)+1 from groupmst"))
        TestDb.Execute("insert into GroupMst(code,name,trimname,under,status,mlevel,leaf,grouporder) values(@p0,@p1,@p1,@p2,'',1,'Y',0)", lCode, name, under)
        Return lCode
    End Function

    ''' <summary>A ledger of its own (slcd GL unless told), as the ledger masters write one; a negative opening is a credit.</summary>
    Private Shared Function NewLedger(name As String, groupCode As Integer, rootCode As Integer, Optional glType As String = "G",
                                      Optional slcd As String = "GL", Optional opening As Decimal = 0) As Integer
        ' Only positive codes are counted, so the new code follows the highest positive ledger
        ' code whatever rows with zero or negative codes hold.
        Dim lCode = CInt(TestDb.Scalar("select max(code)+1 from acm where code > 0"))
        ' The opening is split into a magnitude and a side: an opening of -5000 writes abop 5000
        ' with dc 'C', 5000 writes 5000 'D', and the default 0 writes 0 'D'.
        TestDb.Execute("insert into acm(code,altercode,name,trimname,slcd,groupcode,rootcode,sysrec,abop,dc,gltype,status) values(@p0,'',@p1,@p1,@p2,@p3,@p4,'N',@p5,@p6,@p7,'')",
                       lCode, name, slcd, groupCode, rootCode, Math.Abs(opening), If(opening < 0, "C", "D"), glType)
        Return lCode
    End Function

    ''' <summary>A two-line voucher dated today, written as the voucher entry saves one. Returns its number.</summary>
    Private Shared Function PostVoucher(vtype As String, drSlcd As String, drAcno As Integer, crSlcd As String, crAcno As Integer, amt As Decimal) As Integer
        ' Numbers run per voucher type: one past the highest vno of that vtype, or 1 when the type
        ' has no rows yet because isnull turns the empty max into 0.
        Dim lVno = CInt(TestDb.Scalar("select isnull(max(vno),0)+1 from trn where vtype=@p0", vtype))
        ' Both rows share vtype, vno and date, and each names the opposite account in
        ' Crslcd/Cracno, so either row leads to its counterpart.
        Dim lSql = "insert into Trn(Vtype,Vno,Vdt,Slcd,Acno,Amt,Dc,Narr,Status,Crslcd,Cracno,Cash,Srlno) values(@p0,@p1,@p2,@p3,@p4,@p5,@p6,'REPORT TEST','',@p7,@p8,'N',@p9)"
        ' Debit row first as Srlno 1, then the credit row as Srlno 2 with the same amount, so
        ' every voucher written here has equal sides and stays out of the trial mismatch list.
        TestDb.Execute(lSql, vtype, lVno, Today, drSlcd, drAcno, amt, "Dr", crSlcd, crAcno, 1)
        TestDb.Execute(lSql, vtype, lVno, Today, crSlcd, crAcno, amt, "Cr", drSlcd, drAcno, 2)
        Return lVno
    End Function


    ''' <summary>The first row whose column (0 unless told) reads name, leading spaces aside, or -1.</summary>
    Private Shared Function RowOf(grid As DataGridView, name As String, Optional column As Integer = 0) As Integer
        For i = 0 To grid.RowCount - 1
            ' DBNull cells compare as an empty string, and Trim strips both ends, so an indented
            ' child row such as "    K1 PARTNER A" matches its plain name.
            If Trim(CStr(If(IsDBNull(grid(column, i).Value), "", grid(column, i).Value))) = name Then Return i
        Next
        Return -1
    End Function

    ''' <summary>The text the report viewer shows.</summary>
    Private Shared Function Viewer() As String
        ' Tests match captions and formula values, such as "Caption: ..." and "{@atotal}: '...'",
        ' against this text after each print button.
        Return Forms.frmViewReport.crvView.Controls(0).Text
    End Function


    ''' <summary>The first row whose column 2 (the code) is code, or -1.</summary>
    Private Shared Function RowOfCode(grid As DataGridView, code As Integer) As Integer
        For i = 0 To grid.RowCount - 1
            ' A cell holding Nothing becomes "" and Val("") is 0, so only DBNull is skipped; Val
            ' reads the leading number, so a cell reading "-111" matches code -111.
            If Not IsDBNull(grid(2, i).Value) AndAlso Val(CStr(If(grid(2, i).Value, ""))) = code Then Return i
        Next
        Return -1
    End Function

    ''' <summary>A sale bill of the customer dated today, posted by the program's own CreateSaleTRN as the sale form does.</summary>
    Private Shared Sub PostSale(customer As Integer, amount As Decimal, gst As Decimal)
        ' The sale number is found the same way PostVoucher finds one, but fixed to vtype S1.
        Dim lVno = CInt(TestDb.Scalar("select isnull(max(vno),0)+1 from trn where vtype='S1'"))
        Belmevel.ExecuteBCA("B", "", 0)
        ' The bill total passed is amount + 2 * gst: 1000 with 90 gives 1180, the customer debit
        ' the sundry debtors test expects.
        Belmevel.CreateSaleTRN("S1", Today, lVno, "CL", customer, -20, amount, gst, gst, 0, amount + 2 * gst, 0, "REPORT TEST SALE")
        Belmevel.ExecuteBCA("C", "", 0)
    End Sub

    ''' <summary>
    ''' Records assets minus liabilities once, then posts more capital and an expense and requires
    ''' that difference to be unchanged, so the check holds whatever other tests left in the books.
    ''' </summary>
    <Fact>
    Public Sub BalanceSheetStaysBalancedAndOpensGroupMonthsAndPrint()
        LoginAsMaster()
        Dim lGroup = NewGroup("K1 PARTNERS CAPITAL", 2)
        Dim lCapital = NewLedger("K1 PARTNER A", lGroup, 2)
        Dim lBank = NewLedger("K1 BANK", 1005, 1)
        Dim lPostage = NewLedger("K1 POSTAGE", 1013, 5, "E")
        Dim lDiff0 As Decimal
        PostVoucher("JV", "GL", lBank, "GL", lCapital, 6000)
        Run(Sub()
                Forms.MainScreen.ToolStripButtonBS.PerformClick()
                Forms.frmBalanceSheet.btnOk.PerformClick()
                ' Other ledgers already exist, so the sheet's difference need not be zero; only
                ' this baseline is compared later.
                lDiff0 = CDec(Forms.frmBalanceSheet.lblAssets.Text) - CDec(Forms.frmBalanceSheet.lblLiabilities.Text)
            End Sub)
        PostVoucher("JV", "GL", lBank, "GL", lCapital, 4000)
        PostVoucher("PV", "GL", lPostage, "GL", lBank, 250)
        Run(Sub()
                Dim f = Forms.frmBalanceSheet
                Try
                    f.btnOk.PerformClick()
                    ' 4000 more capital against the bank and a 250 postage expense paid from the
                    ' bank must both leave assets minus liabilities where it was.
                    Assert.Equal(lDiff0, CDec(f.lblAssets.Text) - CDec(f.lblLiabilities.Text))
                    Dim lRow = RowOf(f.GridLiabilities, "K1 PARTNERS CAPITAL")
                    ' Column 1 holds the group amount: the 6000 posted before the baseline plus
                    ' the 4000 after.
                    Assert.Equal(10000D, CDec(f.GridLiabilities(1, lRow).Value))

                    f.GridLiabilities.CurrentCell = f.GridLiabilities(0, lRow)
                    ' + on a group row expands it, inserting its ledgers right below with four
                    ' leading spaces.
                    Key(f, "ALLGridKeyDown", f.GridLiabilities, Keys.Add)
                    Assert.Equal("    K1 PARTNER A", f.GridLiabilities(0, lRow + 1).Value)
                    f.GridLiabilities.CurrentCell = f.GridLiabilities(0, lRow + 1)
                    Key(f, "ALLGridKeyDown", f.GridLiabilities, Keys.Add)
                    ' Debit and credit labels are joined with no separator, so one of them must be
                    ' empty and the other read 10000.00.
                    Assert.Equal("K1 PARTNER A 10000.00", Forms.frmMonthyLedger.lblLedger.Text & " " & Forms.frmMonthyLedger.lblGroupDebit.Text & Forms.frmMonthyLedger.lblGroupCredit.Text)
                    Forms.frmMonthyLedger.Close()
                    f.GridLiabilities.CurrentCell = f.GridLiabilities(0, lRow)
                    ' - on the expanded group collapses it again, so no ledger row remains.
                    Key(f, "ALLGridKeyDown", f.GridLiabilities, Keys.Subtract)
                    Assert.Equal(-1, RowOf(f.GridLiabilities, "K1 PARTNER A"))
                    ' Enter on the group opens a group display form; Last() takes the most
                    ' recently opened one of that type.
                    Key(f, "ALLGridKeyDown", f.GridLiabilities, Keys.Enter)
                    Dim g = Application.OpenForms.OfType(Of Belmevel.frmGroupDisplay)().Last()
                    Dim lLedgerRow = RowOf(g.Grid, "K1 PARTNER A")
                    Assert.Equal("10000.00", g.Grid(2, lLedgerRow).Value)
                    Assert.Equal("10000.00 Particulars", g.lblGroupCredit.Text & " " & g.Grid.Columns(0).HeaderText)
                    g.btnPrint.PerformClick()
                    Assert.Contains("Caption: K1 PARTNERS CAPITAL", Viewer())
                    ' Printing fills TempReportTable rows tagged by RepMark with the form name;
                    ' decField2 of the ledger's row carries its 10000.
                    Assert.Equal(10000D, CDec(TestDb.Scalar("select decField2 from TempReportTable where RepMark='frmGroupDisplay' and strField1='K1 PARTNER A'")))

                    g.Grid.CurrentCell = g.Grid(0, lLedgerRow)
                    Key(g, "Grid_KeyDown", g.Grid, Keys.Enter)
                    Dim m = Forms.frmMonthyLedger
                    ' Rows run from April: April gives row 0, so July (7) gives 3, and February
                    ' (2) gives 2 + 8 = 10; row 11 is March, the year's last month.
                    Dim lMonthRow = If(Today.Month > 3, Today.Month - 4, Today.Month + 8)
                    Assert.Equal("10000.00", m.Grid(2, lMonthRow).Value)
                    ' Column 4 of the March row reads Cr because the capital ledger ends the year
                    ' on the credit side.
                    Assert.Equal("10000.00 Cr", m.lblCredit.Text & " " & m.Grid(4, 11).Value)

                    m.Grid.CurrentCell = m.Grid(0, lMonthRow)
                    Key(m, "Grid_KeyDown", m.Grid, Keys.Enter)
                    ' Enter on a month row opens the ledger for that ledger code, from the first
                    ' of the month to today; all three values are compared as one joined string.
                    Assert.Equal(lCapital & " " & New Date(Today.Year, Today.Month, 1).ToString("dd-MM-yyyy") & " " & Today.ToString("dd-MM-yyyy"),
                                 Forms.frmLedger.Code & " " & Forms.frmLedger.dtpFrom.Value.ToString("dd-MM-yyyy") & " " & Forms.frmLedger.dtpTo.Value.ToString("dd-MM-yyyy"))
                    Forms.frmLedger.Close()

                    m.btnPrint.PerformClick()
                    Assert.Contains("Caption: K1 PARTNER A", Viewer())
                    ' intField1 is the 1-based month row, so the current month's row lMonthRow is
                    ' stored as lMonthRow + 1.
                    Assert.Equal(10000D, CDec(TestDb.Scalar("select decField2 from TempReportTable where RepMark='frmMonthyLedger' and intField1=@p0", lMonthRow + 1)))

                    f.btnPrint.PerformClick()
                    Assert.Contains("{@atotal}: '" & f.lblAssets.Text & "'", Viewer())
                    Assert.Contains("Caption: BALANCE SHEET AS ON " & Format(Today, "dd-MMM-yyyy"), Viewer())
                Finally
                    ' The Finally closes every form that was opened, even when an assertion fails,
                    ' so the next test starts without them.
                    Forms.frmViewReport.Close()
                    CloseAll(Of Belmevel.frmMonthyLedger)()
                    CloseAll(Of Belmevel.frmGroupDisplay)()
                    f.Close()
                End Try
            End Sub)
    End Sub

    ''' <summary>Ledgers with an opening and no postings yet, as every carried ledger starts a year, stand in
    ''' the sheet at their openings.</summary>
    <Fact>
    Public Sub BalanceSheetShowsLedgersWithOnlyAnOpening()
        LoginAsMaster()
        ' An opening of 5000 is a debit, placed under root 1 so it stands with the assets.
        NewLedger("K1 OPENING DEPOSIT", NewGroup("K1 OPENING ASSETS", 1), 1, opening:=5000)
        ' -5000 is written as a 5000 credit under root 2, so the liabilities side shows it as
        ' 5000.
        NewLedger("K1 OPENING LOAN", NewGroup("K1 OPENING LOANS", 2), 2, opening:=-5000)
        Run(Sub()
                Dim f = Forms.frmBalanceSheet
                Try
                    Forms.MainScreen.BalanceSheetMenu.PerformClick()
                    f.btnOk.PerformClick()
                    Assert.Equal(5000D, CDec(f.GridAssets(1, RowOf(f.GridAssets, "K1 OPENING ASSETS")).Value))
                    Assert.Equal(5000D, CDec(f.GridLiabilities(1, RowOf(f.GridLiabilities, "K1 OPENING LOANS")).Value))
                Finally
                    f.Close()
                End Try
            End Sub)
    End Sub

    ''' <summary>
    ''' A 1000 sale with 90 GST twice and a 300 fee expense feed the profit and loss and trading
    ''' accounts reached from the balance sheet row with code -111.
    ''' </summary>
    <Fact>
    Public Sub ProfitAndLossAndTradingAccountBalanceOutAndPrint()
        LoginAsMaster()
        Dim lCustomer = NewLedger("K1 PL CUSTOMER", 0, 0, "", "CL")
        Dim lBank = NewLedger("K1 PL BANK", 1005, 1)
        Dim lFees = NewLedger("K1 PL FEES", 1013, 5, "E")
        Run(Sub() PostSale(lCustomer, 1000, 90))
        PostVoucher("PV", "GL", lFees, "GL", lBank, 300)
        Run(Sub()
                Dim f = Forms.frmBalanceSheet
                Try
                    Forms.MainScreen.BalanceSheetMenu.PerformClick()
                    f.btnOk.PerformClick()
                    ' The -111 row may sit on either side depending on the year's result, so the
                    ' grid is chosen by where that code is found.
                    Dim lGrid = If(RowOfCode(f.GridLiabilities, -111) >= 0, f.GridLiabilities, f.GridAssets)
                    lGrid.CurrentCell = lGrid(0, RowOfCode(lGrid, -111))
                    Key(f, "ALLGridKeyDown", lGrid, Keys.Enter)
                    Dim p = Forms.GridPurchase
                    Assert.True(p.Visible)
                    ' The two totals must be equal: the account balances out.
                    Assert.Equal(p.lblExpenses.Text, p.lblIncome.Text)
                    Assert.True(RowOf(p.GridExpenses, "INDIRECT EXPENSES") >= 0)
                    p.btnPrint.PerformClick()
                    Assert.Contains("{@atotal}: '" & p.lblExpenses.Text & "'", Viewer())
                    Assert.Contains("Caption: Profit & Loss A/c As On", Viewer())

                    ' The code -2 row, which opens the trading account, is likewise looked up on
                    ' both sides.
                    Dim lGross = If(RowOfCode(p.GridIncome, -2) >= 0, p.GridIncome, p.GridExpenses)
                    lGross.CurrentCell = lGross(0, RowOfCode(lGross, -2))
                    Key(p, "ALLGridKeyDown", lGross, Keys.Enter)
                    Dim t = Forms.frmTradingAc
                    Assert.True(t.Visible)
                    ' The trading account's purchase and sale totals must agree as well.
                    Assert.Equal(t.lblPurchase.Text, t.lblSale.Text)
                    Assert.True(RowOf(t.GridSale, "SALES") >= 0)
                    t.btnPrint.PerformClick()
                    Assert.Contains("{@atotal}: '" & t.lblPurchase.Text & "'", Viewer())
                    Assert.Contains("{@Assets}: 'SALE & DIRECT INCOME'", Viewer())
                Finally
                    Forms.frmViewReport.Close()
                    Forms.frmTradingAc.Close()
                    Forms.GridPurchase.Close()
                    f.Close()
                End Try
            End Sub)
    End Sub

    <Fact>
    Public Sub TrialBalanceTotalsGrowByThePostedVouchersAndOpenToTheLedger()
        ' Compares the four trial balance totals before and after two vouchers, then walks the
        ' drill-down, export, print and ledger opening.
        LoginAsMaster()
        Dim lGroup = NewGroup("K1 TB LOANS", 2)
        Dim lLoan = NewLedger("K1 TB LENDER", lGroup, 2)
        Dim lBank = NewLedger("K1 TB BANK", 1005, 1)
        Dim lRent = NewLedger("K1 TB RENT", 1013, 5, "E")
        Dim lBefore() As Decimal = Nothing
        ' Labels are read so that the first two grow by the closing sides and the last two by the
        ' transaction sides, in the order the assertion below uses.
        Dim lTotals = Function(f As Belmevel.frmTrialGroupwise) New Decimal() {CDec(f.Label22.Text), CDec(f.Label21.Text), CDec(f.Label20.Text), CDec(f.Label19.Text)}
        Run(Sub()
                Forms.MainScreen.ToolStripButtonTB.PerformClick()
                Forms.frmTrialGroupwise.btnOk.PerformClick()
                lBefore = lTotals(Forms.frmTrialGroupwise)
            End Sub)
        PostVoucher("JV", "GL", lBank, "GL", lLoan, 8000)
        PostVoucher("PV", "GL", lRent, "GL", lBank, 1500)
        Run(Sub()
                Dim f = Forms.frmTrialGroupwise
                Try
                    ' Exit on the shown report re-enables As On without closing the form, and OK
                    ' disables it again, as the next two assertions check.
                    f.btnExit.PerformClick()
                    Assert.True(f.dtpTo.Enabled)
                    f.btnOk.PerformClick()
                    Assert.False(f.dtpTo.Enabled)
                    Dim lAfter = lTotals(f)
                    ' Closing: the bank ends 6500 Dr, the rent 1500 Dr, the lender 8000 Cr; transactions 9500 each side.
                    Assert.Equal({lBefore(0) + 8000, lBefore(1) + 8000, lBefore(2) + 9500, lBefore(3) + 9500}, lAfter)

                    ' This grid keeps names in column 1, so every RowOf here passes column 1;
                    ' Enter on LIABILITIES drills one level down and names that head in LblUnder.
                    f.Grid.CurrentCell = f.Grid(1, RowOf(f.Grid, "LIABILITIES", 1))
                    Key(f, "Grid_KeyDown", f.Grid, Keys.Enter)
                    Assert.Equal("LIABILITIES", f.LblUnder.Text)
                    Dim lRow = RowOf(f.Grid, "K1 TB LOANS", 1)
                    ' The group row shows 8000.00 in column 7, while the ledger row below shows it
                    ' in column 5.
                    Assert.Equal("8000.00", f.Grid(7, lRow).Value)
                    f.Grid.CurrentCell = f.Grid(1, lRow)
                    Key(f, "Grid_KeyDown", f.Grid, Keys.Add)
                    Dim lLedgerRow = RowOf(f.Grid, "K1 TB LENDER", 1)
                    Assert.Equal(lRow + 1, lLedgerRow)
                    Assert.Equal("8000.00", f.Grid(5, lLedgerRow).Value)
                    ' The current cell is still the group row, so - collapses what + expanded.
                    Key(f, "Grid_KeyDown", f.Grid, Keys.Subtract)
                    Assert.Equal(-1, RowOf(f.Grid, "K1 TB LENDER", 1))
                    ' Expanded again, so the export and print below include the ledger.
                    Key(f, "Grid_KeyDown", f.Grid, Keys.Add)

                    ' Button1 writes its rows to this file; the print button writes the same file,
                    ' so each read shows the latest output.
                    Dim lShown = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "ExcelShown", "Book1.txt")
                    f.Button1.PerformClick()
                    Assert.Contains("K1 TB LENDER", IO.File.ReadAllText(lShown))
                    f.btnPrint.PerformClick()
                    ' Printed lines are indented by level with dashes, six for the group and
                    ' twelve for its ledger, with tab-separated amounts.
                    Assert.Contains(vbLf & "------K1 TB LOANS" & vbTab & vbTab & "8000" & vbLf & "------------K1 TB LENDER", IO.File.ReadAllText(lShown))
                    Assert.Contains("Grand Total", IO.File.ReadAllText(lShown))

                    f.Grid.CurrentCell = f.Grid(1, RowOf(f.Grid, "K1 TB LENDER", 1))
                    Key(f, "Grid_KeyDown", f.Grid, Keys.Enter)
                    ' Enter on a ledger row opens the ledger form with that ledger's code, held as
                    ' a Long.
                    Assert.Equal(CLng(lLoan), Forms.frmLedger.Code)
                    Forms.frmLedger.Close()

                    ' Exit from a drilled level returns to the top: LblUnder is cleared and the
                    ' LIABILITIES head is back.
                    f.btnExit.PerformClick()
                    Assert.Equal("", f.LblUnder.Text)
                    Assert.True(RowOf(f.Grid, "LIABILITIES", 1) >= 0)
                Finally
                    f.Close()
                End Try
            End Sub)
    End Sub

    <Fact>
    Public Sub SundryDebtorsShowEachCustomersOpeningMovementAndClosing()
        LoginAsMaster()
        ' A 500 debit opening for the customer is matched by a 500 credit opening on the capital
        ' ledger.
        Dim lCustomer = NewLedger("K1 SD CUSTOMER", 0, 0, "", "CL", 500)
        NewLedger("K1 SD CAPITAL", 1007, 2, "G", "GL", -500)
        Dim lBank = NewLedger("K1 SD BANK", 1005, 1)
        Run(Sub() PostSale(lCustomer, 1000, 90))
        ' A receipt debits the bank and credits the customer under slcd CL for 300.
        PostVoucher("RV", "GL", lBank, "CL", lCustomer, 300)
        Run(Sub()
                Dim t = Forms.frmTrialBalance
                Try
                    Forms.MainScreen.SundryDebtorsMenu.PerformClick()
                    t.dtpFrom.Value = Belmevel.gFinYearStartDt
                    t.dtpTo.Value = Today
                    t.btnOk.PerformClick()
                    Assert.Equal("CUSTOMER LEDGER", t.lblCaption.Text)
                    Dim lRow = RowOf(t.Grid, "K1 SD CUSTOMER", 1)
                    ' Columns 2 to 7 are opening Dr/Cr, movement Dr/Cr and closing Dr/Cr: 500 +
                    ' 1180 - 300 gives the 1380 closing debit, and empty cells read "".
                    Assert.Equal({"500.00", "", "1180.00", "300.00", "1380.00", ""}, Enumerable.Range(2, 6).Select(Function(c) CStr(t.Grid(c, lRow).Value)).ToArray())
                    ' Whatever other ledgers exist, net closing must equal net opening plus net
                    ' movement.
                    Assert.Equal(CDec(t.lblClDr.Text) - CDec(t.lblClCr.Text), CDec(t.lblOpDr.Text) - CDec(t.lblOpCr.Text) + CDec(t.lblTrnDr.Text) - CDec(t.lblTrnCr.Text))

                    t.Grid.CurrentCell = t.Grid(1, lRow)
                    Key(t, "Grid_KeyDown", t.Grid, Keys.Enter)
                    ' The ledger opens with the customer's slcd CL and code.
                    Assert.Equal("CL " & lCustomer, Forms.frmLedger.mSlcd & " " & Forms.frmLedger.Code)
                    Forms.frmLedger.Close()

                    ' With the third entry chosen and the report rerun, the customer row must be
                    ' gone.
                    t.cmbTrialHead.SelectedIndex = 2
                    t.btnOk.PerformClick()
                    Assert.Equal(-1, RowOf(t.Grid, "K1 SD CUSTOMER", 1))
                    t.Close()

                    Forms.MainScreen.SundryCreditorsMenu.PerformClick()
                    ' The form was closed, so the default instance is fetched again after the
                    ' creditors menu opens it.
                    t = Forms.frmTrialBalance
                    t.btnOk.PerformClick()
                    Assert.Equal("SUPPLIER LEDGER", t.lblCaption.Text)
                Finally
                    t.Close()
                End Try
            End Sub)
    End Sub

    ''' <summary>The Monthly Ledger Summary of Sundry Debtors opens at what the customers' ledgers open at.</summary>
    <Fact>
    Public Sub SundryDebtorsMonthlyLedgerOpensAtTheCustomersOpenings()
        LoginAsMaster()
        ' Opens the monthly ledger summary, takes opening debit minus credit and closes it; Val
        ' turns an empty label into 0.
        Dim lOpening = Function()
                           Forms.MainScreen.MonthlyLedgerReportToolStripMenuItem.PerformClick()
                           Dim m = Forms.frmMonthyLedger
                           Dim lOp = Val(m.lblOpeningDebit.Text) - Val(m.lblOpeningCredit.Text)
                           m.Close()
                           Return lOp
                       End Function
        Dim lBefore, lAfter As Double
        Run(Sub() lBefore = lOpening())
        ' One customer under root 1, as a balance sheet leaves them, and one added since (root 0).
        NewLedger("K1 ML CUSTOMER", 0, 1, "", "CL", 1000)
        NewLedger("K1 ML NEW CUSTOMER", 0, 0, "", "CL", 500)
        Run(Sub() lAfter = lOpening())
        ' 1000 + 500 from the two new customers, compared to two decimal places.
        Assert.Equal(1500.0, lAfter - lBefore, 2)
    End Sub

    <Fact>
    Public Sub TrialMismatchListsOnlyTheVoucherWhoseSidesDiffer()
        LoginAsMaster()
        Dim lFrom = NewLedger("K1 MM FROM", 1005, 1)
        Dim lTo = NewLedger("K1 MM TO", 1013, 5, "E")
        Dim lGood = PostVoucher("JV", "GL", lTo, "GL", lFrom, 400)
        ' Takes the next JV number after the balanced voucher, so the unbalanced one gets its own
        ' vno.
        Dim lBad = CInt(TestDb.Scalar("select isnull(max(vno),0)+1 from trn where vtype='JV'"))
        ' Inserted directly with 700 Dr against 500 Cr, so the voucher's sides differ by 200.
        TestDb.Execute("insert into Trn(Vtype,Vno,Vdt,Slcd,Acno,Amt,Dc,Narr,Status,Crslcd,Cracno,Cash,Srlno) values('JV',@p0,@p1,'GL',@p2,700,'Dr','','','GL',@p3,'N',1)", lBad, Today, lTo, lFrom)
        TestDb.Execute("insert into Trn(Vtype,Vno,Vdt,Slcd,Acno,Amt,Dc,Narr,Status,Crslcd,Cracno,Cash,Srlno) values('JV',@p0,@p1,'GL',@p2,500,'Cr','','','GL',@p3,'N',2)", lBad, Today, lFrom, lTo)
        Try
            Run(Sub()
                    Dim m = Forms.frmTrialMisMatch
                    Try
                        Forms.MainScreen.MisMatchTrnToolStripMenuItem.PerformClick()
                        ' Column 1 reads the type and number as "JV / n".
                        Dim lRow = RowOf(m.Grid, "JV / " & lBad, 1)
                        Assert.Equal({Format(Today, "dd/MM/yyyy"), "700.00", "500.00"}, {CStr(m.Grid(0, lRow).Value), CStr(m.Grid(4, lRow).Value), CStr(m.Grid(5, lRow).Value)})
                        ' Columns 2 and 3 joined must give one of the two ledger names, so one of
                        ' them is empty.
                        Assert.Contains(CStr(m.Grid(2, lRow).Value) & CStr(m.Grid(3, lRow).Value), {"K1 MM FROM", "K1 MM TO"})
                        Assert.Equal(-1, RowOf(m.Grid, "JV / " & lGood, 1))
                    Finally
                        m.cmdclose.PerformClick()
                    End Try
                End Sub)
        Finally
            ' The unbalanced voucher is deleted even when the test fails, so it does not remain in
            ' Trn.
            TestDb.Execute("delete from Trn where Vtype='JV' and Vno=@p0", lBad)
        End Try
    End Sub

    <Fact>
    Public Sub LedgerPrintingListsPrintsRunningBalancesAndMails()
        LoginAsMaster()
        Dim lBank = NewLedger("K1 LP BANK", 1005, 1)
        Dim lAudit = NewLedger("K1 LP AUDIT FEES", 1013, 5)
        PostVoucher("PV", "GL", lAudit, "GL", lBank, 1200)
        PostVoucher("JV", "GL", lBank, "GL", lAudit, 200)
        Run(Sub()
                Dim f = Forms.frmLedgerPrinting
                Try
                    Forms.MainScreen.LedgerPrintingMenu.PerformClick()
                    f.dtpFrom.Value = Belmevel.gFinYearStartDt
                    f.dtpTo.Value = Today
                    ' The third ledger type, with a name range from K to K, keeps this test's
                    ' ledgers in the list and leaves out CASH IN HAND.
                    f.cmbGltype.SelectedIndex = 2
                    f.txtNameFrom.Text = "K"
                    f.txtNameTo.Text = "K"
                    f.btnOk.PerformClick()
                    Dim lAuditRow = RowOf(f.Grid, "K1 LP AUDIT FEES", 1)
                    Assert.True(RowOf(f.Grid, "K1 LP BANK", 1) >= 0)
                    Assert.True(RowOf(f.Grid, "CASH IN HAND", 1) < 0)
                    Dim lCount = CInt(f.lblTR.Text)

                    f.Grid.CurrentCell = f.Grid(1, RowOf(f.Grid, "K1 LP BANK", 1))
                    ' Delete drops the current row from the list, and lblTR counts one row less.
                    f.btnDelete.PerformClick()
                    Assert.Equal(-1, RowOf(f.Grid, "K1 LP BANK", 1))
                    Assert.Equal(lCount - 1, CInt(f.lblTR.Text))

                    f.btnPrint.PerformClick()
                    Assert.Contains("Caption: GENERAL LEDGER", Viewer())
                    ' Same date: JV sorts before PV, so the running balance goes 200 Cr, then 1000 Dr.
                    Dim lBalances = TestDb.Scalar("select min(strField12)+' / '+max(strField12) from TempReportTable where RepMark='frmLedgerPrinting' and intField1=@p0 and intField4=2", lAudit)
                    Assert.Equal("1000.00 Dr / 200.00 Cr", lBalances)
                    ' The row with intField4 = 3 carries the audit ledger's 1000 closing in
                    ' decField5: 1200 debited less 200 credited.
                    Assert.Equal(1000D, CDec(TestDb.Scalar("select decField5 from TempReportTable where RepMark='frmLedgerPrinting' and intField1=@p0 and intField4=3", lAudit)))

                    f.btnMail.PerformClick()
                    ' The mail subject joins the report caption with both dates in dd-MMM-yyyy.
                    Assert.Equal("GENERAL LEDGER from " & Format(f.dtpFrom.Value, "dd-MMM-yyyy") & " to " & Format(Today, "dd-MMM-yyyy"), Forms.frmEmail.txtsub.Text)
                    Forms.frmEmail.btnCancel.PerformClick()
                Finally
                    Forms.frmViewReport.Close()
                    f.Close()
                End Try
            End Sub)
    End Sub

    <Fact>
    Public Sub BalanceSheetRefusesFromAfterAsOnAndExitAfterAsOnClearsTheSheet()
        LoginAsMaster()
        Run(Sub()
                Dim f = Forms.frmBalanceSheet
                Try
                    Forms.MainScreen.BalanceSheetMenu.PerformClick()
                    ' Enter and + on the blank sheet do nothing.
                    f.GridAssets.CurrentCell = f.GridAssets(0, 0)
                    ' With nothing shown yet, neither key may fail or open anything.
                    Key(f, "ALLGridKeyDown", f.GridAssets, Keys.Enter)
                    Key(f, "ALLGridKeyDown", f.GridAssets, Keys.Add)
                    ' From, which has the focus at load, set after As On before As On was ever left.
                    f.dtpFrom.Focus()
                    ' A From after today, set while From has the focus, is checked when focus
                    ' leaves it.
                    f.dtpFrom.Value = Today.AddDays(1)
                    Dim lShown = Messages.Count
                    f.btnOk.Focus()
                    ' Exactly one message appears, and From falls back to the financial year
                    ' start.
                    Assert.Equal({"Invalid Date"}, Messages.Skip(lShown))
                    Assert.Equal(Belmevel.gFinYearStartDt, f.dtpFrom.Value.Date)

                    f.dtpTo.Focus()
                    f.btnOk.Focus()
                    f.btnOk.PerformClick()
                    ' The Yes reply is queued for the prompt raised by the close click that
                    ' follows.
                    Answer(DialogResult.Yes)
                    f.btnClose.PerformClick()
                    Assert.Equal("Want to exit", Messages.Last())
                    ' After the sheet was shown, answering Yes to the exit prompt clears it
                    ' instead of closing the form.
                    Assert.True(f.Visible)
                    Assert.Equal("0.00 0.00", f.lblAssets.Text & " " & f.lblLiabilities.Text)
                Finally
                    f.Close()
                End Try
            End Sub)
    End Sub

    ''' <summary>As on a date before any posting only the openings stand (without any, the assets total is
    ''' empty); the sheet still shows, with its difference on the short side.</summary>
    <Fact>
    Public Sub BalanceSheetWithAnEmptySideShowsItsDifference()
        LoginAsMaster()
        Run(Sub()
                Dim f = Forms.frmBalanceSheet
                Try
                    Forms.MainScreen.BalanceSheetMenu.PerformClick()
                    ' Five years before the year start, ahead of any posting, only openings can
                    ' stand.
                    f.dtpTo.Value = Belmevel.gFinYearStartDt.AddYears(-5)
                    f.dtpFrom.Value = f.dtpTo.Value
                    f.btnOk.PerformClick()
                    ' Val reads an empty total as 0, so an empty side still gives a difference.
                    Dim lDiff = Val(f.lblAssets.Text) - Val(f.lblLiabilities.Text)
                    ' A positive difference, assets above liabilities, is shown on the liabilities
                    ' side, the short one; otherwise it is shown on the assets side.
                    Assert.Equal("Difference : " & Math.Abs(lDiff), If(lDiff > 0, f.lblDiffL, f.lblDiffA).Text)
                Finally
                    f.Close()
                End Try
            End Sub)
    End Sub

End Class
