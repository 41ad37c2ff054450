Imports System.Data.SqlClient

Partial Public Class frmDueList
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' A click shows the row's party details, as the arrow keys do.
    ''' </summary>
    Private Sub Grid_CellClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles Grid.CellClick
        ' A click with no current row changes nothing.
        If Grid.CurrentRow Is Nothing Then Exit Sub
        pickmstdetails()
        ' Column 14 carries the party code that FillGrid set.
        PickMainUnit(Grid.Item(14, Grid.CurrentRow.Index).Value)
    End Sub

    ''' <summary>
    ''' Opens the ledger of the row's party.
    ''' </summary>
    Private Sub btnLedger_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnLedger.Click
        ' Rows without a GrCode, like the trailing blank one, open nothing.
        If Val(Grid.Item("GrCode", Grid.CurrentRow.Index).Value & "") = 0 Then Exit Sub
        ' The ledger form's fields are set on its default instance before ShowForm shows it inside
        ' MainScreen.
        frmLedger.Code = Val(Grid.Item("GrCode", Grid.CurrentRow.Index).Value)
        frmLedger.mSlcd = mSlcd
        frmLedger.Caption = Grid.Item("GrPartyName", Grid.CurrentRow.Index).Value & ""
        ShowForm(frmLedger, MainScreen)
    End Sub

    ''' <summary>
    ''' Mails the due list printed last (frmEmail exports the report to PDF and attaches it).
    ''' </summary>
    Private Sub btnMail_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnMail.Click
        ' LCaption and InvokingObject must be set before ShowDialog; focus returns to the grid
        ' only after the dialog closes.
        frmEmail.LCaption = "DueList"
        frmEmail.InvokingObject = Me
        frmEmail.ShowDialog()
        Grid.Focus()
    End Sub

    ''' <summary>
    ''' Writes the listed rows, the columns on screen under their headings, to a new Excel workbook
    ''' and shows it.
    ''' </summary>
    Private Sub cmdExcel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdExcel.Click
        ' i walks the grid rows, j the first ten grid columns, and lRow the next sheet row to
        ' write.
        Dim i, j, lRow As Integer
        Call ShowHideMessage(True, "R", "")
        ' Excel is started through late-bound COM, so it must be installed. exApp, wBook and
        ' wSheet are declared outside this method.
        exApp = CreateObject("Excel.Application")
        wBook = exApp.Workbooks.Add
        wSheet = exApp.Sheets(1)
        With exApp
            ' Row 1 holds the company name, row 2 the form title and filters, row 4 the headings,
            ' and rows from 5 onward the data.
            .Cells(1, 1).Value = gCompName
            .Cells(2, 1).Value = Me.Text & " : " & lblFilters.Text
            ' Only grid columns 0 to 9 are written, into sheet columns A to J.
            For j = 0 To 9
                .Cells(4, j + 1).Value = Grid.Columns(j).HeaderText
            Next
            lRow = 5
            For i = 0 To Grid.RowCount - 1
                ' Rows whose voucher number in column 12 is blank or 0, such as the trailing blank
                ' row, are skipped.
                If Val(Grid.Item(12, i).Value & "") = 0 Then Continue For
                For j = 0 To 9
                    ' Column 4 holds the date text. The leading apostrophe makes Excel keep it as
                    ' text rather than converting it to a date.
                    .Cells(lRow, j + 1).Value = IIf(j = 4, "'", "") & Grid.Item(j, i).Value
                Next
                lRow = lRow + 1
            Next
            ' Totals go one blank row below the data: "Total" under the days column, the debit
            ' total under column 6's figures and the credit total under column 7's.
            .Cells(lRow + 1, 6).Value = "Total"
            .Cells(lRow + 1, 7).Value = lblDebit.Text
            .Cells(lRow + 1, 8).Value = lblCredit.Text
            .Range("A4:J4").Font.Bold = True
            .Range("A:J").entirecolumn.autofit()
        End With
        ' The workbook is shown and left open for the user; the references are then dropped
        ' without closing anything.
        exApp.Visible = True
        wSheet = Nothing : wBook = Nothing : exApp = Nothing
        Call ShowHideMessage(False, "D", "")
        Grid.Focus()
    End Sub

    ''' <summary>
    ''' Opening the find box resets Find Next, so the next search starts from the top.
    ''' </summary>
    Private Sub btnFind_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnFind.Click
        gbFind.Visible = True
        txtFind.Focus()
        mFindNext = False
    End Sub

    Private Sub btnFindNext_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnFindNext.Click
        ' Find Next continues below the last hit as long as the text is unchanged.
        mFindNext = True
        SearchGrid()
    End Sub

    Private Sub btnOk_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOk.Click
        ' OK always searches from the first row.
        mFindNext = False
        SearchGrid()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        gbFind.Visible = False
        Grid.Focus()
    End Sub

    Private Sub txtFind_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFind.GotFocus
        txtFind.SelectAll()
    End Sub

    Private Sub txtFind_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles txtFind.KeyPress
        ' Typed letters become upper case. Enter (code 13) searches and Escape (code 27) hides the
        ' box.
        e.KeyChar = UCase(e.KeyChar)
        If e.KeyChar = Chr(13) Then SearchGrid()
        If e.KeyChar = Chr(27) Then gbFind.Visible = False
    End Sub

    ''' <summary>
    ''' Finds the text in a row's party name or Trn.No., or a number as the row's debit or bill
    ''' amount; Find Next goes on below the last row found, as the ledger's find does.
    ''' </summary>
    Private Sub SearchGrid()
        ' These statics keep the last hit row and the searched text between calls.
        Static nStartRowNo As Integer
        Static mSearchText As String
        Dim i As Integer
        ' Changed text restarts the search from the top, even on Find Next.
        If mSearchText <> Trim(txtFind.Text) Then mFindNext = False
        If mFindNext = False Then mSearchText = Trim(txtFind.Text)
        If mFindNext = False Then nStartRowNo = -1
        If Trim(mSearchText) <> "" Then
            ' The search starts one row below the last hit; -1 makes a fresh search start at row
            ' 0.
            For i = nStartRowNo + 1 To Grid.Rows.Count - 1
                ' A row matches when the text occurs in its party name joined to its Trn.No.
                ' (column 3). For a nonzero number it also matches when the number equals GrDebit
                ' or GrAmt, e.g. "600" finds a bill with 600 open or one of 600.00. Text that
                ' reads as 0 matches by text only.
                If InStr(Grid.Item("GrPartyName", i).Value & " " & Grid.Item(3, i).Value, mSearchText) <> 0 _
                Or IIf(Val(mSearchText) = 0, False, (Val(Grid.Item("GrDebit", i).Value & "") = Val(mSearchText)) Or (Val(Grid.Item("GrAmt", i).Value & "") = Val(mSearchText))) Then
                    ' Setting mFindNext here lets a second Enter with the same text continue below
                    ' this row.
                    nStartRowNo = i
                    mFindNext = True
                    Exit For
                End If
            Next
        End If
        gbFind.Visible = False
        ' -1 remains only when a fresh search finds nothing. A Find Next with no further hit keeps
        ' the previous row, which is selected again.
        If nStartRowNo = -1 Then
            MsgBox(" Not Found", MsgBoxStyle.Information)
            Grid.Focus()
            mFindNext = False
        Else
            ' Selecting the hit moves focus to it and reloads the detail labels and main unit, as
            ' a click does.
            Grid.CurrentCell = Grid(1, nStartRowNo)
            Grid.Focus()
            pickmstdetails()
            PickMainUnit(Grid.Item(14, nStartRowNo).Value)
        End If
    End Sub

    ''' <summary>
    ''' Opens the call history of the row's party.
    ''' </summary>
    Private Sub lblCalls_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblCalls.DoubleClick
        If Val(Grid.Item("GrCode", Grid.CurrentRow.Index).Value & "") = 0 Then Exit Sub
        ' The history form's fields are set on its default instance before it is shown inside the
        ' MDI parent.
        frmCallReportHistory.mLblDoubleClk = True
        frmCallReportHistory.mCustCode = Val(Grid.Item("GrCode", Grid.CurrentRow.Index).Value)
        ShowForm(frmCallReportHistory, Me.MdiParent)
    End Sub

    ''' <summary>
    ''' Transfer: the open receipt on the current row can settle bills of the party's other units (its
    ''' main unit and the units under it, by Cunit, as PickMainUnit shows them). Self adjust: it can
    ''' settle its own party's bills. Both list the open bills in Grid2.
    ''' </summary>
    Private Sub btnTrfToOthrAcc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTrfToOthrAcc.Click, btnSelfAdjust.Click
        ' This handler serves both buttons. The sender decides the mode, which is kept in
        ' mAdjSelfAdjust for BtnTrfAdjust.
        Dim lRd As SqlDataReader
        Dim lRow As Integer
        ' Column 11 holds the voucher type; only receipts "RT" and "R0" go on.
        Dim lVtype As String = Grid.Item(11, Grid.CurrentRow.Index).Value & ""
        If lVtype <> "RT" And lVtype <> "R0" Then Exit Sub
        mAdjSelfAdjust = IIf(sender Is btnSelfAdjust, 1, 0)
        ' p is the receipt's party and a is the bill's, both in the same Slcd. Self adjust
        ' requires a to equal p. A transfer takes another party that is p's main unit, a unit
        ' under p, or a unit sharing p's main unit; e.g. if p has Cunit 10, bills of party 10 and
        ' of the other parties with Cunit 10 are listed. Only "SB", "S0" and "DN" vouchers with an
        ' open amount and a Status other than "C" or "R" appear.
        gStrSql = "Select s.Vdt,s.Vtype,s.Vno,s.Acno,a.Name,isnull(s.BillAmt,0) as BillAmt,isnull(s.AmtRecd,0) as AmtRecd from Sale1 s inner join Acm a on s.Slcd = a.Slcd and s.Acno = a.Code" &
                  " inner join Acm p on p.Slcd = a.Slcd and p.Code = @Code where s.Slcd = @Slcd and s.Vtype in ('SB','S0','DN')" &
                  " and isnull(s.BillAmt,0) - isnull(s.AmtRecd,0) > 0 and isnull(s.Status,'') <> 'C' and isnull(s.Status,'') <> 'R' and " &
                  IIf(mAdjSelfAdjust = 1, "a.Code = p.Code", "a.Code <> p.Code and (a.Code = p.Cunit or a.Cunit = p.Code or (p.Cunit > 0 and a.Cunit = p.Cunit))") &
                  " order by a.Name,s.Vdt,s.Vno"
        ' @Code is the receipt's party, taken from column 14.
        lRd = ParamCommand(gStrSql, "@Code", Val(Grid.Item(14, Grid.CurrentRow.Index).Value), "@Slcd", mSlcd).ExecuteReader
        Grid2.RowCount = 0
        While lRd.Read
            ' lRow starts at 0 on every click, and RowCount grows by one for each bill.
            Grid2.RowCount = lRow + 1
            Grid2.Item(0, lRow).Value = Format(lRd("Vdt"), "dd-MMM-yyyy")
            Grid2.Item(1, lRow).Value = lRd("Vtype").ToString & "/" & lRd("Vno").ToString
            Grid2.Item(2, lRow).Value = lRd("Name").ToString
            Grid2.Item(3, lRow).Value = Format(lRd("BillAmt"), "#0.00")
            Grid2.Item(4, lRow).Value = Format(lRd("AmtRecd"), "#0.00")
            Grid2.Item(5, lRow).Value = Format(lRd("BillAmt") - lRd("AmtRecd"), "#0.00")
            ' Columns 6 to 9 keep the raw date, type, number and party that BtnTrfAdjust reads
            ' back.
            Grid2.Item(6, lRow).Value = Format(lRd("Vdt"), "dd-MMM-yyyy")
            Grid2.Item(7, lRow).Value = lRd("Vtype").ToString
            Grid2.Item(8, lRow).Value = lRd("Vno")
            Grid2.Item(9, lRow).Value = lRd("Acno")
            lRow = lRow + 1
        End While
        lRd.Close()
        ' The transfer date starts at the server date and can be changed before confirming.
        dtpTrfDt.Value = gServerDate
        TrfToOthrAccPanel.Visible = True
        TrfToOthrAccPanel.BringToFront()
        Grid2.Focus()
    End Sub

    ''' <summary>
    ''' Sets the open receipt of the current row against the bill chosen in Grid2, up to what either
    ''' has open. Its own party's bill is a plain adjustment; another party's bill is a transfer (TR):
    ''' the amount moves from the receipt's party to the bill's party in Trn, and Adjustment rows for
    ''' both Sale1 rows record it, as the ledger's Reverse TR reads them back.
    ''' </summary>
    Private Sub BtnTrfAdjust_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnTrfAdjust.Click
        Dim lRow As Integer = Grid.CurrentRow.Index
        Dim lVtype As String, lVdt As Date, lVno As Long, lAcno As Long
        Dim lAVtype As String, lAVdt As Date, lAVno As Long, lAAcno As Long
        Dim lAmt As Double, lTrVno As Long, lTrVdt As Date, lNarr As String

        If Grid2.CurrentRow Is Nothing Then Exit Sub
        lTrVdt = dtpTrfDt.Value.Date
        If lTrVdt < gFyearFrom Then
            MsgBox("Can't generate, Date locked...")
            dtpTrfDt.Focus() : Exit Sub
        End If
        ' The receipt comes from the current row of Grid and the bill from the current row of
        ' Grid2.
        lVtype = Grid.Item(11, lRow).Value : lVdt = CDate(Grid.Item(10, lRow).Value) : lVno = Val(Grid.Item(12, lRow).Value) : lAcno = Val(Grid.Item(14, lRow).Value)
        lAVtype = Grid2.Item(7, Grid2.CurrentRow.Index).Value : lAVdt = CDate(Grid2.Item(6, Grid2.CurrentRow.Index).Value)
        lAVno = Val(Grid2.Item(8, Grid2.CurrentRow.Index).Value) : lAAcno = Val(Grid2.Item(9, Grid2.CurrentRow.Index).Value)
        ' The receipt's open amount is read again from Sale1 rather than taken from the grid.
        lAmt = ParamCommand("Select isnull(BillAmt,0) - isnull(AmtRecd,0) from Sale1 where Vtype = @Vtype and Vdt = @Vdt and Vno = @Vno", "@Vtype", lVtype, "@Vdt", lVdt, "@Vno", lVno).ExecuteScalar
        ' The amount is the smaller of the two open amounts, e.g. a receipt of 1000 and a bill of
        ' 600 give 600, and a receipt of 400 and a bill of 600 give 400.
        If Val(Grid2.Item(5, Grid2.CurrentRow.Index).Value) < lAmt Then lAmt = Val(Grid2.Item(5, Grid2.CurrentRow.Index).Value)
        ' Nothing open on either side stops here, before any write.
        If lAmt <= 0 Then Exit Sub
        ' The question's default button is No.
        If MsgBox("Adjust " & Format(lAmt, "#0.00") & " against " & Grid2.Item(1, Grid2.CurrentRow.Index).Value & " " & Grid2.Item(2, Grid2.CurrentRow.Index).Value & " ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2) = MsgBoxResult.No Then Exit Sub

        ' ExecuteBCAWithParams empties gStrSql, so each statement is kept in its own variable.
        Dim lUpd As String = "update Sale1 set AmtRecd = isnull(AmtRecd,0) + @Amt where Vtype = @Vtype and Vdt = @Vdt and Vno = @Vno"
        Dim lIns As String = "insert into Adjustment(vtype,vno,vdt,avtype,avno,avdt,amt,slcd,acno,status) values(@Vtype,@Vno,@Vdt,@AVtype,@AVno,@AVdt,@Amt,@Slcd,@Acno,'')"
        Dim lTrn As String = "insert into Trn(vtype,vno,vdt,slcd,acno,amt,dc,narr,status,Crslcd,Cracno,Cash) values('TR',@Vno,@Vdt,@Slcd,@Acno,@Amt,@Dc,@Narr,'S',@Slcd,@CrAcno,'N')"
        ' Every write below runs between the "B" and "C" calls.
        ExecuteBCA("B", "", 0)
        ' Both rows get the same amount added to AmtRecd. For example, a receipt with 1000 open
        ' and AmtRecd 0 moves to AmtRecd 600 with 400 open, and the bill's open amount drops by
        ' 600.
        ExecuteBCAWithParams(lUpd, BCAParam("@Amt", lAmt), BCAParam("@Vtype", lVtype), BCAParam("@Vdt", lVdt), BCAParam("@Vno", lVno))
        ExecuteBCAWithParams(lUpd, BCAParam("@Amt", lAmt), BCAParam("@Vtype", lAVtype), BCAParam("@Vdt", lAVdt), BCAParam("@Vno", lAVno))
        If mAdjSelfAdjust = 1 Then
            ' Self adjust writes one Adjustment row keyed by the receipt and pointing at the bill,
            ' with the bill's party, which is also the receipt's.
            ExecuteBCAWithParams(lIns, BCAParam("@Vtype", lVtype), BCAParam("@Vno", lVno), BCAParam("@Vdt", lVdt), BCAParam("@AVtype", lAVtype), BCAParam("@AVno", lAVno),
                                 BCAParam("@AVdt", lAVdt), BCAParam("@Amt", lAmt), BCAParam("@Slcd", mSlcd), BCAParam("@Acno", lAAcno))
        Else
            ' The transfer gets a "TR" number from GenVno for the chosen date; the Adjustment and
            ' Trn rows below all share it.
            lTrVno = GenVno("TR", lTrVdt)
            ' One Adjustment row under the TR voucher points at the receipt with the receipt's
            ' party, and the next points at the bill with the bill's party.
            ExecuteBCAWithParams(lIns, BCAParam("@Vtype", "TR"), BCAParam("@Vno", lTrVno), BCAParam("@Vdt", lTrVdt), BCAParam("@AVtype", lVtype), BCAParam("@AVno", lVno),
                                 BCAParam("@AVdt", lVdt), BCAParam("@Amt", lAmt), BCAParam("@Slcd", mSlcd), BCAParam("@Acno", lAcno))
            ExecuteBCAWithParams(lIns, BCAParam("@Vtype", "TR"), BCAParam("@Vno", lTrVno), BCAParam("@Vdt", lTrVdt), BCAParam("@AVtype", lAVtype), BCAParam("@AVno", lAVno),
                                 BCAParam("@AVdt", lAVdt), BCAParam("@Amt", lAmt), BCAParam("@Slcd", mSlcd), BCAParam("@Acno", lAAcno))
            ' The narration has the form "TRF. OF RT/15 AGT. SB/42".
            lNarr = "TRF. OF " & lVtype & "/" & lVno & " AGT. " & lAVtype & "/" & lAVno
            ' Two Trn rows share the TR number: the receipt's party is debited and the bill's
            ' party credited, and each row names the other party in Cracno.
            ExecuteBCAWithParams(lTrn, BCAParam("@Vno", lTrVno), BCAParam("@Vdt", lTrVdt), BCAParam("@Slcd", mSlcd), BCAParam("@Acno", lAcno), BCAParam("@Amt", lAmt),
                                 BCAParam("@Dc", "Dr"), BCAParam("@Narr", lNarr), BCAParam("@CrAcno", lAAcno))
            ExecuteBCAWithParams(lTrn, BCAParam("@Vno", lTrVno), BCAParam("@Vdt", lTrVdt), BCAParam("@Slcd", mSlcd), BCAParam("@Acno", lAAcno), BCAParam("@Amt", lAmt),
                                 BCAParam("@Dc", "Cr"), BCAParam("@Narr", lNarr), BCAParam("@CrAcno", lAcno))
        End If
        ExecuteBCA("C", "", 0)
        TrfToOthrAccPanel.Visible = False
        ' Reloading drops rows with nothing open, so a fully settled receipt or bill leaves the
        ' list.
        FillGrid()
        Grid.Focus()
    End Sub

    Private Sub btnExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnExit.Click
        ' Closing the panel this way writes nothing.
        TrfToOthrAccPanel.Visible = False
        Grid.Focus()
    End Sub

End Class
