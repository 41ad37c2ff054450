' Runs voucher operations on the voucher in the current row of the ledger grid: copying a voucher
' to a new date, raising a sales return against a sales bill, reversing a transfer, moving a
' voucher to another date, and refreshing a sale's GSTIN from the account. Each operation reads
' the voucher type, date and number from grid columns 7, 8 and 9. It builds SQL into the shared
' gStrSql and runs it through ExecuteBCA, staging rows in zz scratch tables that are dropped
' before and after use. Each operation's button shows a group box, its OK button runs the
' generator and calls PickDetails to reload the grid when it returns True, and then the panel's
' cancel handler hides the box and gives focus back to the grid.
Imports System.Data.SqlClient
Partial Public Class frmLedger
    Inherits System.Windows.Forms.Form

    Private n As String

    ''' <summary>
    ''' The account the callers open; it is the same store as mCode, which the ledger reads.
    ''' </summary>
    Public Property Code As Long
        Get
            Code = mCode
        End Get
        Set(ByVal value As Long)
            mCode = value
        End Set
    End Property
    Public Property Type As String

    Private Sub DtDate_KeyDown(sender As Object, e As KeyEventArgs)
        ' Enter moves forward with Tab and Up moves back with Shift+Tab, except on the control
        ' named DtDate; sender.name is late-bound, so the sender must expose a name member.
        If e.KeyCode = Keys.Enter Then SendKeys.Send("{tab}") Else If e.KeyCode = Keys.Up And sender.name <> "DtDate" Then SendKeys.Send("+{tab}")
    End Sub
    Private Sub btnExit1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit1.Click
        If Gpb1.Visible = True Then
            Gpb1.Visible = False
            Grid.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Copies every Trn line of the selected voucher to the date in dtpCopyVou under a fresh number
    ''' from GenVno. It can override each line's amount and narration; for example, a blank amount
    ''' box gives Val = 0, so the Amt column is kept, while typing 500 sets Amt to 500 on every
    ''' copied line.
    ''' </summary>
    Private Function CopyVoucher() As Boolean
        Dim lDate As String, lVtype As String, lCrVno As Long
        Dim lDbVno As Long, lVdt As Date, lvAmt As Double
        lDate = Format(dtpCopyVou.Value, "dd-MMM-yyyy")
        ' SELECT INTO creates its target table and fails if the table already exists, so any
        ' scratch table left over from an earlier run is dropped first.
        gStrSql = "drop table zzTmpTrn" : ExecuteBCA("A", gStrSql, 0)
        lVtype = Grid(7, Grid.CurrentRow.Index).Value
        lDbVno = Grid(9, Grid.CurrentRow.Index).Value
        lVdt = Format(Grid(8, Grid.CurrentRow.Index).Value, "dd-MMM-yyyy")
        lCrVno = Nothing : lCrVno = GenVno(lVtype, dtpCopyVou.Value)
        lvAmt = Val(txtCpyVouAmt.Text)
        ' The new number and date are placed in the selected columns, so the scratch table already
        ' holds the finished rows and the insert below only has to copy them across.
        gStrSql = "select Vtype," & lCrVno & " as vno,'" & lDate & "' as Vdt,Slcd,Acno,Amt,Dc,Narr,Status,Crslcd,Cracno,Cash,srlno into zzTmpTrn from Trn where vtype = '" & Replace(lVtype, "'", "''") & "' and vno =" & lDbVno & " and vdt='" & lVdt & "'"
        ExecuteBCA("B", gStrSql, 0)

        ' A blank narration keeps each line's own Narr column; otherwise the trimmed text, with
        ' its quotes doubled, replaces the narration on every line.
        gStrSql = "Insert into Trn(Vtype,Vno,Vdt,Slcd,Acno,Amt,Dc,Narr,Status,Crslcd,Cracno,Cash,srlno) select Vtype,Vno,Vdt,Slcd,Acno," & IIf(lvAmt = 0, "Amt", lvAmt) & ",Dc," & IIf(Trim(txtCpyVouNarr.Text) = "", "Narr", "'" & Replace(Trim(txtCpyVouNarr.Text), "'", "''") & "'") & ",Status,Crslcd,Cracno,Cash,srlno from zzTmpTrn"
        ExecuteBCA("C", gStrSql, 0)

        gStrSql = "drop table zzTmpTrn" : ExecuteBCA("A", gStrSql, 0)
        ' Every path that reaches the end returns True, so the OK handler reloads the grid after
        ' each completed copy.
        Return True
    End Function
    Private Sub btnCopyVouOK_Click(sender As System.Object, e As System.EventArgs) Handles btnCopyVouOK.Click
        If CopyVoucher() = True Then PickDetails()
        ' The panel is hidden whether or not the generator succeeded.
        btnCopyVouCancel_Click(Nothing, Nothing)
    End Sub
    Private Sub btnCopyVouCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCopyVouCancel.Click
        If GrpCopyVoucher.Visible = True Then
            GrpCopyVoucher.Visible = False
            Grid.Focus()
        End If
    End Sub
    Private Sub dtpCopyVou_KeyDown(sender As Object, e As KeyEventArgs) Handles dtpCopyVou.KeyDown, txtCpyVouNarr.KeyDown, txtCpyVouAmt.KeyDown
        If e.KeyCode = Keys.Enter Then SendKeys.Send("{tab}")
    End Sub

    Private Sub btnSaleRtCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaleRtCancel.Click
        If GrpSaleReturn.Visible = True Then
            GrpSaleReturn.Visible = False
            Grid.Focus()
        End If
    End Sub

    Private Sub dtpSaleRt_KeyDown(sender As Object, e As KeyEventArgs) Handles dtpSaleRt.KeyDown, dtpTR.KeyDown, dtpRTDCNew.KeyDown
        If e.KeyCode = Keys.Enter Then SendKeys.Send("{tab}")
    End Sub
    Private Sub btnSaleRtOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaleRtOk.Click
        If GenSaleReturn() = True Then PickDetails()
        btnSaleRtCancel_Click(Nothing, Nothing)
    End Sub
    ''' <summary>
    ''' Counts sale1 rows of the given type dated after lvdt and up to 31-Mar of the year that
    ''' FinancialYear returns for the date one year later. Any such row blocks the new document. A
    ''' COUNT query returns exactly one row, so the loop runs once; if the reader had no rows, the
    ''' function would return the Boolean default, False.
    ''' </summary>
    Public Function VnoValid(lVtype As String, lvdt As Date) As Boolean
        Dim lFyear As Integer
        Dim mRsVno As SqlDataReader

        lFyear = FinancialYear(DateAdd(DateInterval.Year, 1, lvdt))
        gStrSql = "select count(vno) as Count from sale1 where vtype= '" & Replace(lVtype, "'", "''") & "' and (vdt > '" & lvdt & "' and vdt <= '31-Mar-" & lFyear & "' )"
        mRsVno = gClsDA.GetRecords(gStrSql)
        While mRsVno.Read
            If mRsVno("count") <> 0 Then
                MsgBox("Credit Note Exists on Higher Date ...", MsgBoxStyle.Critical)
                VnoValid = False
            Else
                VnoValid = True
            End If
        End While
        mRsVno.Close()
    End Function
    ''' <summary>
    ''' Turns the selected SB bill into an SR credit note, with four checks in order: the return
    ''' date must be after gSaleLock, no later SR may exist, the return date must not be before the
    ''' bill date, and eInvoiceGenStatus must return True. Every early Exit Function returns the
    ''' default False, so the grid is not reloaded.
    ''' </summary>
    Private Function GenSaleReturn() As Boolean
        Dim lVtype As String, lVdt As Date, lNextVno As Long
        Dim lGSTVno As String
        Dim lSBVno As Long
        Dim lDate As String
        lDate = Format(dtpSaleRt.Value, "dd-MMM-yyyy")

        If dtpSaleRt.Value <= gSaleLock Then
            MsgBox("Can't generate sales return !!!, Date locked upto " & gSaleLock, MsgBoxStyle.Critical)
            Exit Function
        End If
        If VnoValid("SR", Format(dtpSaleRt.Value, "dd-MMM-yyyy")) = False Then Exit Function

        lVtype = Grid(7, Grid.CurrentRow.Index).Value
        lVdt = Format(Grid(8, Grid.CurrentRow.Index).Value, "dd-MMM-yyyy")
        lSBVno = Grid(9, Grid.CurrentRow.Index).Value

        ' lDate is a formatted string converted back to a date, so the time of day is dropped; for
        ' example, a return dated 09-Apr against a bill dated 10-Apr is rejected.
        If CDate(lDate) < lVdt Then
            MsgBox("Sales Return Date can't be less than Invoice Date !!!", MsgBoxStyle.Critical)
            Exit Function
        End If

        If eInvoiceGenStatus(lVtype, lVdt, lSBVno, True) = False Then
            MsgBox("eInvoice Pending !!!", MsgBoxStyle.Critical)
            Exit Function
        End If

        gStrSql = "drop table zzTmpSR" : ExecuteBCA("A", gStrSql, 0)
        gStrSql = "drop table zzTmpTrnSR" : ExecuteBCA("A", gStrSql, 0)

        ' The SR number and its GST number are both generated for the return date, not the bill
        ' date.
        lNextVno = Nothing : lNextVno = GenVno("SR", CDate(lDate))
        lGSTVno = GenGSTVno("SR", CDate(lDate), lNextVno)

        ' This must run before the copy below. The copy then carries AmtRecd = BillAmt, which the
        ' Adjustment insert stores as the amount that settles the bill.
        gStrSql = "update Sale1 set AmtRecd = BillAmt,Refvdt='" & lDate & "',Refvno=" & lNextVno & " where vtype = 'SB' and vno =" & lSBVno & " and vdt='" & lVdt & "'"
        ExecuteBCA("B", gStrSql, 0)

        gStrSql = "select * into zzTmpSR from Sale1 where vtype = 'SB' and vno =" & lSBVno & " and vdt='" & lVdt & "'"
        ExecuteBCA("", gStrSql, 0)

        ' The copy is retagged as SR with the new number, date and GST number, and Refvdt/Refvno
        ' point back to the SB bill, the reverse of the link just written on the bill.
        gStrSql = "update zzTmpSR set vtype = 'SR',vno =" & lNextVno & " ,vdt='" & lDate & "',Gstvno = '" & lGSTVno & "',Refvdt='" & lVdt & "',Refvno=" & lSBVno
        ExecuteBCA("", gStrSql, 0)

        gStrSql = "insert into sale1 select * from zzTmpSR"
        ExecuteBCA("", gStrSql, 0)

        gStrSql = "insert into Adjustment(vtype,vdt,vno,avtype,avdt,avno,amt,slcd,acno,status) select vtype,vdt,vno,'SB',refvdt,refvno,AmtRecd,'CL',acno,'' from zzTmpSR"
        ExecuteBCA("", gStrSql, 0)

        ' The bill's ledger lines are copied under the SR number and date; their narration is
        ' replaced next and their Dc is flipped on insert.
        gStrSql = "select 'SR' as Vtype," & lNextVno & " as vno,'" & lDate & "' as Vdt,Slcd,Acno,Amt,Dc,Narr,Status,Crslcd,Cracno,Cash into zzTmpTrnSR from Trn where vtype = 'SB' and vno =" & lSBVno & " and vdt='" & lVdt & "'"
        ExecuteBCA("", gStrSql, 0)

        ' For example, SR 12 against SB 345 reads "CREDIT NOTE NO. 12 AGST. SB/345 DATED "
        ' followed by lVdt in VB's default date-to-string form.
        gStrSql = "update zzTmpTrnSR set Narr = 'CREDIT NOTE NO. " & lNextVno & " AGST. SB/" & lSBVno & " DATED " & lVdt & "'"
        ExecuteBCA("", gStrSql, 0)

        ' Dr becomes Cr and any other value becomes Dr, so each copied line reverses the posting
        ' of the bill.
        gStrSql = "Insert into Trn(Vtype,Vno,Vdt,Slcd,Acno,Amt,Dc,Narr,Status,Crslcd,Cracno,Cash) select Vtype,Vno,Vdt,Slcd,Acno,Amt,case when Dc = 'Dr' then 'Cr' else 'Dr' end,Narr,Status,Crslcd,Cracno,Cash from zzTmpTrnSR"
        ExecuteBCA("C", gStrSql, 0)

        gStrSql = "drop table zzTmpSR" : ExecuteBCA("A", gStrSql, 0)
        gStrSql = "drop table zzTmpTrnSR" : ExecuteBCA("A", gStrSql, 0)

        Return True
    End Function
    Private Sub btnSaleRet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaleRet.Click
        Grid.Focus()
        ' Only SB rows go on, and a bill with any amount received is refused. The return date
        ' defaults to the day before gServerDate.
        If Grid(7, Grid.CurrentRow.Index).Value = "SB" Then
            If Val(Grid("GrAmtRcvd", Grid.CurrentRow.Index).Value) <> 0 Then
                MsgBox("Amount Received, Can't generate sales return")
                Exit Sub
            End If
            GrpSaleReturn.Visible = True
            dtpSaleRt.Value = Format(DateAdd(DateInterval.Day, -1, gServerDate), "dd-MMM-yyyy")
            dtpSaleRt.Focus()
        End If
    End Sub
    Private Sub btnCancelTR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelTR.Click
        If gbTR.Visible = True Then
            gbTR.Visible = False
            Grid.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Reversals are stored under the negated number, so finding an Adjustment row for TR with vno
    ''' equal to minus this number means the transfer was already reversed; this check does not
    ''' filter by date.
    ''' </summary>
    Private Sub ShowReverseTR()
        Dim mRS As SqlDataReader
        mRS = gClsDA.GetRecords("select * from Adjustment where vtype = 'TR' and vno=-" & Grid(9, Grid.CurrentRow.Index).Value)

        If mRS.HasRows = True Then
            MessageBox.Show("Already Reversed...", "Belmevel", MessageBoxButtons.OK, MessageBoxIcon.Information)
            mRS.Close()
            Exit Sub
        Else
            mRS.Close()
        End If

        gbTR.Visible = True
        gbTR.Location = New Point(350, 269)
        gbTR.Width = 413
        gbTR.Height = 175
        ' The reversal date defaults to today.
        dtpTR.Value = Format(Date.Now, "dd-MMM-yyyy")
        dtpTR.Focus()
    End Sub
    ''' <summary>
    ''' Reverses transfer N by writing Adjustment and Trn rows numbered -N on the chosen date and
    ''' then lowering AmtRecd on the bills it settled. For example, TR 57 adjusting 1000 against SB
    ''' 200 gives an Adjustment row -57 for -1000 and cuts SB 200's AmtRecd by 1000.
    ''' </summary>
    Private Function GenerateReverseTR() As Boolean
        Dim lNewVdt As String, lVno As Long, lVdt As Date

        lNewVdt = Format(dtpTR.Value, "dd-MMM-yyyy")

        ' Only dates before the start of the financial year, gFyearFrom, are refused here.
        If dtpTR.Value < gFyearFrom Then
            MsgBox("Can't generate, Date locked...")
            Exit Function
        End If

        gStrSql = "drop table zzTmpAdjTR" : ExecuteBCA("A", gStrSql, 0)
        gStrSql = "drop table zzTmpTrnTR" : ExecuteBCA("A", gStrSql, 0)


        lVno = Grid(9, Grid.CurrentRow.Index).Value
        lVdt = Format(Grid(8, Grid.CurrentRow.Index).Value, "dd-MMM-yyyy")

        gStrSql = "select * into zzTmpAdjTR from Adjustment where vtype = 'TR' and vno =" & lVno & " and vdt='" & lVdt & "'"
        ExecuteBCA("B", gStrSql, 0)

        ' The scratch copy gets its number and amount negated and the new date, so the inserted
        ' rows cancel the original adjustments when amounts are summed.
        gStrSql = "update zzTmpAdjTR set vno =-vno ,vdt='" & lNewVdt & "',Amt = -Amt"
        ExecuteBCA("", gStrSql, 0)

        gStrSql = "insert into Adjustment select * from zzTmpAdjTR"
        ExecuteBCA("", gStrSql, 0)

        gStrSql = "select Vtype,-vno as vno,'" & lNewVdt & "' as Vdt,Slcd,Acno,Amt,Dc,'REVERSAL OF TRF.NO. " & lVno & " DATED " & lVdt & "' as Narr,Status,Crslcd,Cracno,Cash into zzTmpTrnTR from Trn where vtype = 'TR' and vno =" & lVno & " and vdt='" & lVdt & "'"
        ExecuteBCA("", gStrSql, 0)

        ' Dc is flipped exactly as in the sales return, so each reversed line undoes the original
        ' posting.
        gStrSql = "Insert into Trn(Vtype,Vno,Vdt,Slcd,Acno,Amt,Dc,Narr,Status,Crslcd,Cracno,Cash) select Vtype,Vno,Vdt,Slcd,Acno,Amt,case when Dc = 'Dr' then 'Cr' else 'Dr' end,Narr,Status,Crslcd,Cracno,Cash from zzTmpTrnTR"
        ExecuteBCA("", gStrSql, 0)

        'Update sale1
        gStrSql = "update s1 set s1.AmtRecd = s1.AmtRecd - a.Amt from sale1 s1 inner join Adjustment a on (s1.vno = a.avno and s1.vdt = a.avdt and s1.Vtype = a.avtype) where a.Vtype = 'TR'and a.vno = " & lVno & " and a.vdt='" & lVdt & "'"
        ExecuteBCA("C", gStrSql, 0)

        gStrSql = "drop table zzTmpAdjTR" : ExecuteBCA("A", gStrSql, 0)
        gStrSql = "drop table zzTmpTrnTR" : ExecuteBCA("A", gStrSql, 0)
        Return True
    End Function
    Private Sub btnOkTR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOkTR.Click
        If GenerateReverseTR() = True Then PickDetails()
        btnCancelTR_Click(Nothing, Nothing)
    End Sub
    Private Sub dtpCopyVou_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles dtpCopyVou.Validating
        If DateLockValidate(dtpCopyVou.Value, True, True) = True Then dtpCopyVou.Focus()
    End Sub
    Private Sub btnRTDCCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRTDCCancel.Click
        If gbRTDateChange.Visible = True Then
            gbRTDateChange.Visible = False
            Grid.Focus()
        End If
    End Sub
    Private Sub btnRTDCOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRTDCOK.Click
        Dim lVtype As String, lVno As Long, lNewDate As Date, lgIndex As Integer
        lNewDate = Format(dtpRTDCNew.Value, "dd-MMM-yyyy")
        ' Only dates before gFyearFrom are refused; the sale lock is not checked here.
        If lNewDate < gFyearFrom Then
            MsgBox("Can't change date !!!, Date locked upto " & gFyearFrom)
            dtpRTDCNew.Focus()
            Exit Sub
        End If
        lVtype = Grid(7, Grid.CurrentRow.Index).Value
        lVno = Grid(9, Grid.CurrentRow.Index).Value
        Dim lOldDate As String = Format(Grid(8, Grid.CurrentRow.Index).Value, "dd-MMM-yyyy")

        ' These three updates match on type, number and the current date. All rows with that type,
        ' number and date in Sale1, Adjustment and Trn are moved to the new date.
        gStrSql = "update sale1 set vdt='" & lNewDate & "' where vtype='" & Replace(lVtype, "'", "''") & "' and vno=" & lVno & " and vdt='" & lOldDate & "'"
        ExecuteBCA("B", gStrSql, 0)
        gStrSql = "update adjustment set vdt='" & lNewDate & "' where vtype='" & Replace(lVtype, "'", "''") & "' and vno=" & lVno & " and vdt='" & lOldDate & "'"
        ExecuteBCA("", gStrSql, 0)
        gStrSql = "update trn set vdt='" & lNewDate & "' where vtype='" & Replace(lVtype, "'", "''") & "' and vno=" & lVno & " and vdt='" & lOldDate & "'"
        ExecuteBCA("C", gStrSql, 0)

        ' The row index is saved before PickDetails reloads the grid, so the current cell can be
        ' put back at the same position afterwards.
        lgIndex = Nothing : lgIndex = Grid.CurrentRow.Index
        PickDetails()
        Grid.CurrentCell = Grid(0, lgIndex)
        btnExit.PerformClick()
    End Sub
    Private Sub btnRTDateChange_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRTDateChange.Click
        gbRTDateChange.Visible = True
        dtpRTDCNew.Focus()
        ' The picker is prefilled from grid column 1, not from column 8, which the other
        ' operations read the date from.
        dtpRTDCNew.Value = Grid(1, Grid.CurrentRow.Index).Value
    End Sub
    ''' <summary>
    ''' Copies the account's current GSTIN into the selected sale. A sale on or before gSaleLock
    ''' needs a confirmation, and a sale with a generated eInvoice is refused. Every cancel path
    ''' jumps to L1, which only returns focus to the grid.
    ''' </summary>
    Private Sub btnChangeGSTStatus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnChangeGSTStatus.Click
        Dim mRs As SqlDataReader, mRsGSTNO As String, mNewGST As String
        Dim lvType As String, lvno As Long, lVdt As Date

        lVdt = CDate(Format(Grid(8, Grid.CurrentRow.Index).Value, "dd-MMM-yyyy"))

        If lVdt <= gSaleLock Then
            If MsgBox("Sale Locked upto <" & gSaleLock & "> !!!,  Want to Change ?", MsgBoxStyle.YesNo Or MsgBoxStyle.DefaultButton2) = MsgBoxResult.No Then
                GoTo L1
            End If
        End If

        lvType = Grid(7, Grid.CurrentRow.Index).Value
        lvno = Grid(9, Grid.CurrentRow.Index).Value

        If eInvoiceGenStatus(lvType, lVdt, lvno, False) = True Then
            MsgBox("Can't Change !!!, eInvoice Generated....", MsgBoxStyle.Critical)
            Exit Sub
        End If

        gStrSql = "Select * from Sale1 where Vtype='" & Replace(lvType, "'", "''") & "' and Vdt='" & lVdt & "' and Vno= " & lvno
        mRs = gClsDA.GetRecords(gStrSql)
        ' If more than one row matches, the loop keeps the GSTIN of the last row read.
        While mRs.Read
            mRsGSTNO = mRs("GSTNO")
        End While
        mRs.Close()

        ' The account comes from the form's Code property, which reads mCode, and only Acm rows
        ' with Slcd 'CL' are matched.
        gStrSql = "Select * from Acm where Slcd = 'CL' and Code = " & Me.Code
        mRs = gClsDA.GetRecords(gStrSql)
        While mRs.Read
            mNewGST = mRs("GSTNO")
        End While
        mRs.Close()

        If mNewGST = mRsGSTNO Then
            MsgBox("There is no change in" & vbCrLf & vbCrLf & "ACM GSTIN   <" & mNewGST & ">" & vbCrLf & vbCrLf & "                    And" & vbCrLf & vbCrLf & "Sale1 GSTIN  <" & mRsGSTNO & ">")
            GoTo L1
        End If

        If MsgBox("Want to Replace" & vbCrLf & vbCrLf & "Sale1 GSTIN  <" & mRsGSTNO & ">" & vbCrLf & vbCrLf & "                    With" & vbCrLf & vbCrLf & "ACM GSTIN   <" & mNewGST & ">", MsgBoxStyle.Question Or MsgBoxStyle.YesNo Or MsgBoxStyle.DefaultButton2) = MsgBoxResult.No Then GoTo L1

        Dim lTaxRetInv As String
        ' A non-blank GSTIN marks the sale T and a blank one marks it R, so the sale's status
        ' follows the GSTIN written with it.
        If mNewGST <> "" Then lTaxRetInv = "T" Else lTaxRetInv = "R"
        gStrSql = "update Sale1 set TaxRetInv='" & lTaxRetInv & "',GSTNo='" & Replace(mNewGST, "'", "''") & "' where Vtype='" & Replace(lvType, "'", "''") & "' and Vno=" & lvno & " and Vdt='" & lVdt & "'"
        ExecuteBCA("A", gStrSql, 0)
        MsgBox("Updation Completed ....")
L1:
        Grid.Focus()
    End Sub


End Class
