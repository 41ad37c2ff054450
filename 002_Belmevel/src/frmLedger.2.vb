Imports System.Data.SqlClient

Partial Public Class frmLedger
    Inherits System.Windows.Forms.Form

#Region "Variables"

#End Region

#Region "Property"
    ''' <summary>
    ''' Account subledger code for the ledger being shown; Grid_KeyDown passes it on to
    ''' OpenTransaction and to frmVoucherEntry when a voucher is opened from a row.
    ''' </summary>
    Public Property mSlcd() As String

#End Region

#Region "Button Event"

    ''' <summary>
    ''' Records a returned (unpaid) receipt for the selected RT row as an RQ voucher with the same
    ''' number. The return date must be strictly later than the receipt date, and not before
    ''' gFyearFrom. The first statement passes "B" and the last passes "C" to ExecuteBCA, so every
    ''' SQL step must stay between those two calls. Afterwards, the grid is reloaded and the cursor
    ''' is put back on the same row position.
    ''' </summary>
    Private Sub btnChkreturnsave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnChkreturnsave.Click
        Dim mVno As Integer : Dim mIndx As Integer
        Dim mAmt As Double
        Dim mCash As Double
        Dim mChqno As String
        Dim mNarration As String

        ' The empty Then branch lets the code continue only when DTp1 is later than the receipt
        ' date in column 16; an equal or earlier date sends focus back to DTp1.
        If DTp1.Value > CDate(Grid.Item(16, Grid.CurrentRow.Index).Value) Then
        Else
            DTp1.Focus()
            Exit Sub
        End If

        If DTp1.Value < gFyearFrom Then
            MsgBox("Can't reverse receipt !!!, Date locked upto " & gFyearFrom)
            dtpSaleRt.Focus()
            Exit Sub

        End If

        mVno = CInt(Grid.Item(9, Grid.CurrentRow.Index).Value)
        mAmt = Val(Grid.Item(19, Grid.CurrentRow.Index).Value)
        ' Bank charges typed by the user; Val gives 0 for blank or non-numeric text, so no charge
        ' line is posted then.
        mCash = Val(txtbankcharges.Text)

        If mRTMode = "Q" Then
            ' For cheque mode this takes the six characters starting at position 6 of the shown
            ' narration. For example, "CHQ. 123456 ..." yields "123456".
            mChqno = Mid(lblNarration.Text, 6, 6)
            mNarration = "CHQ. " & mChqno & " RETURNED UNPAID" & IIf(txtReason.Text <> "", " (" & Trim(txtReason.Text) & ")", "")
        Else
            mNarration = Trim(txtReason.Text)
        End If
        ' Single quotes are doubled so the narration can sit inside the SQL string literals built
        ' below.
        mNarration = Replace(mNarration, "'", "''")

        ' Marks the RT receipt as returned and keeps the bank-charge text in its rate column.
        ' DeleteChqReturnUnpaid later resets both.
        gStrSql = "update sale1 set status='R',rate='" & Replace(txtbankcharges.Text, "'", "''") & "' where vtype='RT' and vno=" & mVno
        Call ExecuteBCA("B", gStrSql, 0)

        ' Takes back from each bill the amount this receipt had settled against it, found through
        ' the Adjustment rows whose av* columns point at the bill.
        gStrSql = "update s set s.AmtRecd = isnull(s.AmtRecd,0) - a.Amt  From Sale1 s inner join Adjustment a on s.Vtype = a.avtype and s.vdt = a.avdt and s.vno = a.avno  where a.vtype = 'RT' and a.vno = " & mVno
        Call ExecuteBCA("", gStrSql, 0)

        ' Adds the receipt's unadjusted balance to its own AmtRecd. For example, with BillAmt
        ' 10000 and 6000 adjusted, it adds 4000. With no adjustment row, the left join and isnull
        ' add the full 10000.
        gStrSql = "update s set s.AmtRecd = isnull(s.AmtRecd,0) + (isnull(s.BillAmt,0) - isnull(a.Amt,0))  From Sale1 s left join Adjustment a on s.Vtype = a.vtype and s.vdt = a.vdt and s.vno = a.vno  where s.vtype = 'RT' and s.vno = " & mVno
        Call ExecuteBCA("", gStrSql, 0)

        gStrSql = "update adjustment set status='R' where vtype='RT' and vno=" & mVno
        Call ExecuteBCA("", gStrSql, 0)

        ' Flags the party account (column 11) in acm with multiuser 'R'.
        gStrSql = "update acm set multiuser = 'R' where slcd = 'CL' and code = " & Grid.Item(11, Grid.CurrentRow.Index).Value
        Call ExecuteBCA("", gStrSql, 0)

        ' Debits the party (CL, column 11) with the receipt amount and records the bank account
        ' (column 14) as the contra.
        gStrSql = "Insert into Trn(Vtype,Vno,Vdt,Slcd,Acno,Amt,Dc,Narr,Status,Crslcd,Cracno,Cash) " & _
            " values('RQ','" & mVno & "','" & DTp1.Value.ToShortDateString & "','CL','" & Grid.Item(11, Grid.CurrentRow.Index).Value & "','" & (mAmt) & "','Dr','" & mNarration & "','S','GL','" & Grid.Item(14, Grid.CurrentRow.Index).Value & "','N')"
        Call ExecuteBCA("", gStrSql, 0)

        ' The charge line goes to GL account -70. For example, with mAmt 5000 and charges 150, the
        ' entries are CL Dr 5000, GL -70 Dr 150 and bank Cr 5150, so the three lines balance.
        If Val(txtbankcharges.Text) <> 0 Then
            gStrSql = "Insert into Trn(Vtype,Vno,Vdt,Slcd,Acno,Amt,Dc,Narr,Status,Crslcd,Cracno,Cash) " & _
                " values('RQ','" & mVno & "','" & DTp1.Value.ToShortDateString & "','GL',-70,'" & (mCash) & "','Dr','" & mNarration & "','S','GL','" & Grid.Item(14, Grid.CurrentRow.Index).Value & "','N')"
            Call ExecuteBCA("", gStrSql, 0)
        End If

        gStrSql = "Insert into Trn(Vtype,Vno,Vdt,Slcd,Acno,Amt,Dc,Narr,Status,Crslcd,Cracno,Cash) " & _
                " values('RQ','" & mVno & "','" & DTp1.Value.ToShortDateString & "','GL','" & Grid.Item(14, Grid.CurrentRow.Index).Value & "','" & (mAmt + mCash) & "','Cr','" & mNarration & "','S','CL','" & Grid.Item(11, Grid.CurrentRow.Index).Value & "','N')"
        Call ExecuteBCA("C", gStrSql, 0)


        ' The row index is saved before PickDetails rebuilds the grid, so the cursor can return to
        ' the same position.
        mIndx = Grid.CurrentRow.Index

        Call PickDetails()

        Grid.CurrentCell = Grid.Item(0, mIndx)
        btnExit.PerformClick()
    End Sub

    ''' <summary>
    ''' Undoes btnChkreturnsave_Click for the selected RQ row. Each AmtRecd update runs with the
    ''' opposite sign, the statuses are cleared, and the RQ Trn lines are deleted by number and by
    ''' the row date in column 16. On a SqlException, the message is shown and gSqlTransaction is
    ''' rolled back, and the grid is still reloaded.
    ''' </summary>
    Private Sub DeleteChqReturnUnpaid()
        Dim mVno As Integer
        Dim mDate As Date
        Dim mIndx As Integer

        mVno = Grid.Item(9, Grid.CurrentRow.Index).Value
        mDate = Grid.Item(16, Grid.CurrentRow.Index).Value

        Try
            gStrSql = "update sale1 set status='',rate=0 where vtype='RT' and vno=" & mVno
            Call ExecuteBCA("B", gStrSql, 0)

            ' The two AmtRecd updates must run while the Adjustment rows still exist, because they
            ' read the adjusted amounts from them.
            gStrSql = "update s set s.AmtRecd = isnull(s.AmtRecd,0) + a.Amt  From Sale1 s inner join Adjustment a on s.Vtype = a.avtype and s.vdt = a.avdt and s.vno = a.avno  where a.vtype = 'RT' and a.vno = " & mVno
            Call ExecuteBCA("", gStrSql, 0)

            gStrSql = "update s set s.AmtRecd = isnull(s.AmtRecd,0) - (isnull(s.BillAmt,0) - isnull(a.Amt,0))  From Sale1 s left join Adjustment a on s.Vtype = a.vtype and s.vdt = a.vdt and s.vno = a.vno  " & _
                      "where s.vtype = 'RT' and s.vno = " & mVno
            Call ExecuteBCA("", gStrSql, 0)

            gStrSql = "update adjustment set status='' where vtype='RT' and vno=" & mVno
            Call ExecuteBCA("", gStrSql, 0)

            gStrSql = "Delete from trn where Vtype = 'RQ' and Vno = " & mVno & " and Vdt = '" & mDate.Date.ToShortDateString & "'"
            Call ExecuteBCA("C", gStrSql, 0)

        Catch ex As SqlException
            MsgBox(ex.Message.ToString)
            gSqlTransaction.Rollback()
        End Try

        mIndx = Grid.CurrentRow.Index

        Call PickDetails()

        Grid.CurrentCell = Grid.Item(0, mIndx)
    End Sub

#End Region

#Region "DateTimePicker Event"

    ''' <summary>
    ''' Turns Enter into Tab so data entry moves on to the next control.
    ''' </summary>
    Private Sub DateTimePicker1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DTp1.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter
                SendKeys.Send("{tab}")
        End Select
    End Sub

#End Region

#Region "Grid Event"

    Private Sub Grid_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Grid.DoubleClick
        ' Editing by double-click is open only to the MASTER user and only on rows whose column 1
        ' is not empty.
        If Me.Grid.Item(1, Me.Grid.CurrentRow.Index).Value = "" Or gUser <> "MASTER" Then
            Exit Sub
        End If

        Call btnEdit_Click(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Keyboard hub for the ledger grid. It uses column 7 as the voucher type, column 8 as the
    ''' voucher date and column 9 as the voucher number.
    ''' </summary>
    Private Sub Grid_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Grid.KeyDown
        Dim mVtype As String
        Dim mVDate As Date
        Dim mVno As Long

        Select Case e.KeyCode
            Case Keys.Enter
                mVtype = Me.Grid.Item(7, Me.Grid.CurrentRow.Index).Value
                mVDate = Format(CDate(Me.Grid.Item(8, Me.Grid.CurrentRow.Index).Value), "dd-MMM-yyyy")
                mVno = CLng(Me.Grid.Item(9, Me.Grid.CurrentRow.Index).Value)

                e.SuppressKeyPress = True

                ' JV, PV, RV and CV vouchers open in frmVoucherEntry in mode "M", and only for
                ' MASTER. Every other type goes through OpenTransaction, but only when the number
                ' is positive.
                If mVtype <> "JV" And mVtype <> "PV" And mVtype <> "RV" And mVtype <> "CV" Then
                    If mVno > 0 Then Call OpenTransaction(mVtype, mVDate, mVno, Me, mSlcd)
                ElseIf gUser = "MASTER" Then
                    frmVoucherEntry.mSLCD = mSlcd
                    frmVoucherEntry.Mode = "M"
                    frmVoucherEntry.PickDetails(mVtype, mVDate, mVno)
                    Call ShowForm(frmVoucherEntry, MainScreen)
                End If

            Case Keys.F7
                Me.btnPrint.PerformClick()

            Case Keys.F5
                ' The history view gets the amount from column 18, or from column 19 when column
                ' 18 evaluates to zero.
                frmViewHistory.getbillno(Grid.CurrentRow.Cells(9).Value, Grid.CurrentRow.Cells(7).Value, Grid.CurrentRow.Cells(8).Value, IIf(Val(Grid.CurrentRow.Cells(18).Value) = 0, Grid.Item(19, Me.Grid.CurrentRow.Index).Value, Grid.CurrentRow.Cells(18).Value), Grid.CurrentRow.Cells(10).Value, Grid.CurrentRow.Cells(11).Value)
                frmViewHistory.ShowDialog()


            Case Keys.Add
                Call AddSubtract(Keys.Add)

            Case Keys.Subtract
                Call AddSubtract(Keys.Subtract)

            Case Keys.Home
                Me.Grid.CurrentCell = Me.Grid.Item(0, 0)
            Case Keys.End
                ' Jumps to the last row. Only End suppresses the key press; Home leaves it to the
                ' grid.
                Me.Grid.CurrentCell = Me.Grid.Item(0, Me.Grid.RowCount - 1)
                e.SuppressKeyPress = True

            Case Keys.Space
                Me.btnBankRecon.PerformClick()

            Case Keys.Delete
                ' Deletion is limited to MASTER and to rows dated on or after gFyearFrom. It then
                ' dispatches on the voucher type: RQ asks for confirmation here, while TR and SR
                ' ask inside their own routines. Other types are ignored.
                If gUser <> "MASTER" Then e.SuppressKeyPress = True : Exit Sub

                If CDate(Grid.Item(16, Grid.CurrentRow.Index).Value) < gFyearFrom Then
                    MsgBox("Can't Delete, Date locked...")
                    Exit Sub
                End If

                If Grid.Item(7, Grid.CurrentRow.Index).Value = "RQ" Then
                    If MsgBox("Want to Delete !!!", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2) = MsgBoxResult.Yes Then Call DeleteChqReturnUnpaid()
                ElseIf Grid.Item(7, Grid.CurrentRow.Index).Value = "TR" Then
                    Call DeleteAdjustment()
                ElseIf Grid.Item(7, Grid.CurrentRow.Index).Value = "SR" Then
                    Call DeleteSaleReturn()
                End If
            Case Keys.F8
                Call cmdSummary.PerformClick()
            Case Keys.F1
                btnFind.PerformClick()
        End Select
    End Sub

    ''' <summary>
    ''' Deletes a credit note (SR). It is refused when the date in column 16 is on or before
    ''' gSaleLock, or when a matching eInvoice row exists. The eInvoice check uses the date in
    ''' column 1.
    ''' </summary>
    Public Sub DeleteSaleReturn()
        Dim mIndx As Integer
        Dim mVno As Integer
        Dim mVDate As Date

        mVno = Grid.Item(9, Grid.CurrentRow.Index).Value
        mVDate = Grid.Item(16, Grid.CurrentRow.Index).Value

        If mVDate <= gSaleLock Then
            MsgBox("Can't delete sales return date lock upto " & gSaleLock)
            Grid.Focus()
            Exit Sub
        End If

        gStrSql = "Select count(*) From sale1 s inner join eInvoice e on s.vtype=e.vtype and s.vdt=e.vdt and s.vno=e.vno where s.vtype = 'SR' and s.vdt = '" & Grid.Item(1, Grid.CurrentRow.Index).Value & "' and s.vno = " & Grid.Item(9, Grid.CurrentRow.Index).Value
        If gClsDA.GetRecordsScalar(gStrSql) > 0 Then
            MsgBox("Can't Delete !!!, EInvoice Generated ??? ", MsgBoxStyle.Information)
            Grid.Focus()
            Exit Sub
        End If

        If MsgBox("Want to Delete Credit Note", MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2) = MsgBoxResult.No Then Exit Sub

        Try
            ' Unlinks every SB bill that refers to this credit note by number and date, clearing
            ' its reference and resetting its AmtRecd to 0. It then removes the SR rows from
            ' Sale1, Trn and adjustment.
            gStrSql = "update sale1 set refvno = 0,refvdt = null,AmtRecd=0 where vtype = 'SB' and refvno=" & mVno & " and refvdt='" & mVDate & "'"
            Call ExecuteBCA("B", gStrSql, 0)

            gStrSql = "delete from Sale1 where vtype = 'SR' and vno=" & mVno & " and vdt='" & mVDate & "'"
            Call ExecuteBCA("", gStrSql, 0)

            gStrSql = "delete from Trn where vtype = 'SR' and vno=" & mVno & " and vdt='" & mVDate & "'"
            Call ExecuteBCA("", gStrSql, 0)

            gStrSql = "delete from adjustment where vtype = 'SR' and vno=" & mVno & " and vdt='" & mVDate & "'"
            Call ExecuteBCA("C", gStrSql, 0)

        Catch ex As SqlException
            MsgBox(ex.Message.ToString)
            ' After the rollback, End terminates the whole application rather than returning to
            ' the grid.
            gSqlTransaction.Rollback() : End

        End Try

        mIndx = Grid.CurrentRow.Index

        Call PickDetails()

        Grid.CurrentCell = Grid.Item(0, mIndx)
    End Sub

    ''' <summary>
    ''' Deletes a TR adjustment voucher after confirmation. Bills first lose the amounts the voucher
    ''' had applied to them, and then the voucher's adjustment and Trn rows are removed.
    ''' </summary>
    Public Sub DeleteAdjustment()
        Dim mIndx As Integer
        Dim mVno As Integer
        Dim mDate As Date

        mVno = Grid.Item(9, Grid.CurrentRow.Index).Value
        mDate = Grid.Item(16, Grid.CurrentRow.Index).Value

        If MsgBox("Want to Delete", MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2) = MsgBoxResult.No Then Exit Sub
        Try
            ' This must run before the adjustment rows are deleted, because the join reads each
            ' bill's adjusted amount from them.
            gStrSql = "update Sale1 set Sale1.AmtRecd = isnull(Sale1.AmtRecd,0) - Adjustment.Amt  " & _
                      "From Sale1 inner join Adjustment on Sale1.Vtype = Adjustment.avtype and " & _
                      "Sale1.vdt = Adjustment.avdt and Sale1.vno = Adjustment.avno " & _
                      " where adjustment.vtype = 'TR' and adjustment.vno = " & mVno
            Call ExecuteBCA("B", gStrSql, 0)

            gStrSql = "Delete from adjustment where Vtype = 'TR' and Vno = " & mVno & " and Vdt = '" & mDate.Date.ToShortDateString & "'"
            Call ExecuteBCA("", gStrSql, 0)

            gStrSql = "Delete from trn where Vtype = 'TR' and Vno = " & mVno & " and Vdt = '" & mDate.Date.ToShortDateString & "'"
            Call ExecuteBCA("C", gStrSql, 0)

        Catch ex As SqlException
            MsgBox(ex.Message.ToString())
            gSqlTransaction.Rollback()
        End Try

        mIndx = Grid.CurrentRow.Index

        Call PickDetails()

        Grid.CurrentCell = Grid.Item(0, mIndx)

    End Sub

    ''' <summary>
    ''' Clicking a cell and releasing a key both refresh the detail shown for the current row.
    ''' </summary>
    Private Sub Grid_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Grid.Click
        Call PickGridDetail()
    End Sub

    Private Sub Grid_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Grid.KeyUp
        Call PickGridDetail()
    End Sub


#End Region

End Class
