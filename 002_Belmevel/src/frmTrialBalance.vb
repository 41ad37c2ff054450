Imports System.Data.SqlClient

''' <summary>
''' Party-wise trial balance of the customer ledger (RepType "CL") or the supplier ledger ("SL") over
''' dtpFrom to dtpTo: opening, period debits and credits, and closing of every account. With Tag
''' "ML" the openings are the MONTHLEDGER rows that frmMonthyLedger writes to TempReportTable.
''' </summary>
Public Class frmTrialBalance
    ''' <summary>
    ''' The form that opened this one; it gets the focus back when this form closes.
    ''' </summary>
    Dim mFrm As Form
    Dim mRepType As String
    ''' <summary>
    ''' Set from the report type on each Ok, then passed to frmLedger so that it opens the right
    ''' ledger for a code.
    ''' </summary>
    Public mSlcd As String

    Public Property InvokingObject() As Form
        Get
            InvokingObject = mFrm
        End Get
        Set(ByVal Value As Form)
            mFrm = Value
        End Set
    End Property
    Public Property RepType() As String
        Get
            RepType = mRepType
        End Get
        Set(ByVal Value As String)
            mRepType = Value
        End Set
    End Property

    Private Sub frmTrialBalance_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The callers set the dates and options before showing the form, so only an unset head is
        ' defaulted here.
        If cmbTrialHead.SelectedIndex < 0 Then cmbTrialHead.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Rebuilds this machine's rows for this form in TempReportTable inside one transaction: it
    ''' deletes the old rows, inserts one row per account with its master opening, corrects the
    ''' openings, fills in the period debits and credits, and then lists the result.
    ''' </summary>
    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        ' This must match the SysMark that FillGrid filters on, or the grid would show another
        ' run's rows.
        Dim lSysMark As String = gMachineName & sysip
        Dim lFrom As Date = dtpFrom.Value.Date
        Dim lTo As Date = dtpTo.Value.Date

        ' Any type other than "SL" is treated as the customer ledger.
        If mRepType <> "SL" Then mRepType = "CL"
        mSlcd = mRepType
        lblCaption.Text = IIf(mRepType = "CL", "CUSTOMER LEDGER", "SUPPLIER LEDGER")

        ExecuteBCA("B", "", 0)
        ' Clears the previous run for this machine and form, so the insert below cannot duplicate
        ' accounts.
        ExecuteBCAWithParams("delete from TempReportTable where SysMark = @SysMark and RepMark = @RepMark", _
                          New SqlParameter("@SysMark", lSysMark), New SqlParameter("@RepMark", Me.Name))
        ' decField1 is the opening, decField2 the period debits and decField3 the period credits.
        ExecuteBCAWithParams("insert into TempReportTable(SysMark,RepMark,intField1,strField1,strField2,decField1,decField2,decField3) " & _
                          "select @SysMark,@RepMark,a.code,a.slcd,a.name,case a.dc when 'D' then isnull(a.abop,0) else -isnull(a.abop,0) end,0,0 from acm a where a.slcd = @Slcd", _
                          New SqlParameter("@SysMark", lSysMark), New SqlParameter("@RepMark", Me.Name), New SqlParameter("@Slcd", mRepType))
        ' The opening is replaced, not added to, by the net of the MONTHLEDGER rows for the same
        ' account: 'C' rows count negative and others positive, so 500 'D' and 200 'C' give 300.
        ' An account with no such rows gets 0.
        If Me.Tag = "ML" Then
            ExecuteBCAWithParams("update t set t.decField1 = isnull((select sum(case when m.strField2 = 'C' then -abs(m.decField1) else abs(m.decField1) end) from TempReportTable m " & _
                              "where m.SysMark = t.SysMark and m.RepMark = 'MONTHLEDGER' and m.intField1 = t.intField1 and m.strField1 = t.strField1),0) " & _
                              "from TempReportTable t where t.SysMark = @SysMark and t.RepMark = @RepMark", _
                              New SqlParameter("@SysMark", lSysMark), New SqlParameter("@RepMark", Me.Name))
        Else
            ' Adds to the master opening the net of earlier non-cash Trn rows: Dr adds and others
            ' subtract. For example, an opening of 1000 'C' stored as -1000, plus earlier debits
            ' of 1500, gives 500.
            ExecuteBCAWithParams("update t set t.decField1 = t.decField1 + isnull((select sum(case when r.dc = 'Dr' then r.amt else -r.amt end) from trn r " & _
                              "where r.slcd = t.strField1 and r.acno = t.intField1 and r.cash <> 'Y' and r.vdt < @From),0) " & _
                              "from TempReportTable t where t.SysMark = @SysMark and t.RepMark = @RepMark", _
                              New SqlParameter("@SysMark", lSysMark), New SqlParameter("@RepMark", Me.Name), New SqlParameter("@From", lFrom))
        End If
        ' Period debits and credits count non-cash rows dated from lFrom to lTo, both ends
        ' included; these dates carry no time part.
        ExecuteBCAWithParams("update t set t.decField2 = isnull((select sum(r.amt) from trn r where r.slcd = t.strField1 and r.acno = t.intField1 and r.cash <> 'Y' " & _
                          "and r.dc = 'Dr' and r.vdt between @From and @To),0), " & _
                          "t.decField3 = isnull((select sum(r.amt) from trn r where r.slcd = t.strField1 and r.acno = t.intField1 and r.cash <> 'Y' " & _
                          "and r.dc = 'Cr' and r.vdt between @From and @To),0) " & _
                          "from TempReportTable t where t.SysMark = @SysMark and t.RepMark = @RepMark", _
                          New SqlParameter("@SysMark", lSysMark), New SqlParameter("@RepMark", Me.Name), _
                          New SqlParameter("@From", lFrom), New SqlParameter("@To", lTo))
        ' FillGrid reads only after this, once all the updates above are in place.
        ExecuteBCA("C", "", 0)

        FillGrid()
    End Sub

    ''' <summary>
    ''' Lists this run's rows with their closing, keeping the side chosen in cmbTrialHead (0 all, 1
    ''' debit balances, 2 credit balances), and totals the shown columns.
    ''' </summary>
    Private Sub FillGrid()
        Dim lTable As New DataTable
        Dim lOp, lDr, lCr, lCl As Double
        Dim lTot(5) As Double
        Dim lRow As Integer

        ' This read runs outside the ExecuteBCA calls, so it opens the connection itself when it
        ' is closed.
        If db.State = ConnectionState.Closed Then Connect()
        ' Accounts with a zero opening and no movement in the period are left out.
        Dim lCmd As New SqlCommand("select intField1 as Code,strField2 as Name,decField1 as OpBal,decField2 as DrAmt,decField3 as CrAmt from TempReportTable " & _
                                   "where SysMark = @SysMark and RepMark = @RepMark and (decField1 <> 0 or decField2 <> 0 or decField3 <> 0) order by strField2", db)
        lCmd.Parameters.Add(New SqlParameter("@SysMark", gMachineName & sysip))
        lCmd.Parameters.Add(New SqlParameter("@RepMark", Me.Name))
        Dim lDA As New SqlDataAdapter(lCmd)
        lDA.Fill(lTable)

        Grid.Rows.Clear()
        For Each lDataRow As DataRow In lTable.Rows
            lOp = Val(lDataRow("OpBal").ToString)
            lDr = Val(lDataRow("DrAmt").ToString)
            lCr = Val(lDataRow("CrAmt").ToString)
            ' A positive closing is a debit balance and a negative one is a credit balance; for
            ' example, an opening of -200, debits of 500 and credits of 100 give a closing of 200
            ' debit.
            lCl = lOp + lDr - lCr
            ' A zero closing fails both the debit and the credit filters, so it is shown only when
            ' all balances are listed.
            If cmbTrialHead.SelectedIndex = 1 And lCl <= 0 Then Continue For
            If cmbTrialHead.SelectedIndex = 2 And lCl >= 0 Then Continue For
            lRow = Grid.Rows.Add()
            Grid.Item(0, lRow).Value = lDataRow("Code")
            Grid.Item(1, lRow).Value = lDataRow("Name").ToString
            ' Each balance goes into the debit or credit column by its sign, shown without the
            ' sign; zero leaves both columns blank.
            Grid.Item(2, lRow).Value = IIf(lOp > 0, Format(lOp, "#0.00"), "")
            Grid.Item(3, lRow).Value = IIf(lOp < 0, Format(Math.Abs(lOp), "#0.00"), "")
            Grid.Item(4, lRow).Value = IIf(lDr <> 0, Format(lDr, "#0.00"), "")
            Grid.Item(5, lRow).Value = IIf(lCr <> 0, Format(lCr, "#0.00"), "")
            Grid.Item(6, lRow).Value = IIf(lCl > 0, Format(lCl, "#0.00"), "")
            Grid.Item(7, lRow).Value = IIf(lCl < 0, Format(Math.Abs(lCl), "#0.00"), "")
            ' The totals split by sign in the same way as the cells; hidden columns are still
            ' totalled, and only their labels are hidden.
            lTot(0) += IIf(lOp > 0, lOp, 0)
            lTot(1) += IIf(lOp < 0, -lOp, 0)
            lTot(2) += lDr
            lTot(3) += lCr
            lTot(4) += IIf(lCl > 0, lCl, 0)
            lTot(5) += IIf(lCl < 0, -lCl, 0)
        Next

        ' Column visibility follows the check boxes only when the grid is filled, so a change
        ' takes effect on the next Ok.
        Grid.Columns(2).Visible = chkOpening.Checked
        Grid.Columns(3).Visible = chkOpening.Checked
        Grid.Columns(4).Visible = chkTransactions.Checked
        Grid.Columns(5).Visible = chkTransactions.Checked
        lblOpDr.Visible = chkOpening.Checked
        lblOpCr.Visible = chkOpening.Checked
        lblTrnDr.Visible = chkTransactions.Checked
        lblTrnCr.Visible = chkTransactions.Checked

        lblOpDr.Text = Format(lTot(0), "#0.00")
        lblOpCr.Text = Format(lTot(1), "#0.00")
        lblTrnDr.Text = Format(lTot(2), "#0.00")
        lblTrnCr.Text = Format(lTot(3), "#0.00")
        lblClDr.Text = Format(lTot(4), "#0.00")
        lblClCr.Text = Format(lTot(5), "#0.00")
        ' The count is of rows left after the cmbTrialHead filter, not of accounts in the table.
        lblRecords.Text = Grid.RowCount
        ' Selecting the first row lets Enter open its ledger at once.
        If Grid.RowCount > 0 Then Grid.CurrentCell = Grid.Item(1, 0)
        Grid.Focus()
    End Sub

    ''' <summary>
    ''' Opens the ledger of the current row over this form's period.
    ''' </summary>
    Private Sub Ledger()
        If Grid.CurrentRow Is Nothing Then Exit Sub
        ' A row without a code has no ledger to open.
        If Val(Grid.Item(0, Grid.CurrentRow.Index).Value) = 0 Then Exit Sub
        frmLedger.pWithValues = True
        ' The ledger gets this form's period; pWithValues tells frmLedger that its values have
        ' been set here.
        frmLedger.dtpFrom.Value = Format(dtpFrom.Value, "dd-MMM-yyyy")
        frmLedger.dtpTo.Value = Format(dtpTo.Value, "dd-MMM-yyyy")
        frmLedger.Code = Val(Grid.Item(0, Grid.CurrentRow.Index).Value)
        frmLedger.mSlcd = mSlcd
        frmLedger.Caption = Grid.Item(1, Grid.CurrentRow.Index).Value.ToString
        frmLedger.pInvName = ""
        ShowForm(frmLedger, Me.MdiParent)
    End Sub

    Private Sub Grid_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Grid.DoubleClick
        Ledger()
    End Sub

    Private Sub Grid_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Grid.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Stops the grid moving to the next row on Enter, so the ledger opens for the row that
            ' was selected.
            e.SuppressKeyPress = True
            Ledger()
        End If
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    Private Sub frmTrialBalance_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Only a caller that set InvokingObject gets the focus back.
        If mFrm IsNot Nothing Then mFrm.Focus()
    End Sub
End Class
