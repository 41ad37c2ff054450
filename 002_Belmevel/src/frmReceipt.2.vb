' Records a customer receipt entered on this form and links it to the bill row selected in GridUF.
' The payment-mode radio buttons set a one-letter mode code and a counter account. The code then
' reads the bill's fields from the grid, plus salesman and dealer data from Sale1. It writes
' Sale1, Trn or Adjustment rows through ExecuteBCA, building SQL in the shared gStrSql. Every
' write sits between an ExecuteBCA "B" call and a closing "C" call. Afterwards the form either
' closes or switches to the adjustment grid so the receipt can be spread over bills.
Imports System.Data.SqlClient
Imports ESPLTextBox
Partial Public Class frmReceipt
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Steps run in order: validate, choose mode and account, read the grid row, write rows, then
    ''' close or open adjustment. Any early Exit Sub before the ExecuteBCA "B" call leaves nothing
    ''' written.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Dim lDrReader As SqlDataReader
        Dim lDelFlag As String
        Dim lVno As Long
        Dim lNarr1 As String, lNarr2 As String, lNarr3 As String, lNarr4 As String, lNarr5 As String
        Dim lNarr6 As String, lNarr7 As String
        Dim lNarr8 As String, lNarr9 As String, lNarr10 As String
        Dim lvtype As String, lTdsAvdt As String, lBillDt As String
        Dim lamt As Double, lServiceAmt As Double, lBillAmt As Double
        Dim lTDSAmt As Int64
        Dim lAvdt, lVdt As Date
        Dim lAcNo As Int64, lAvNoval As Int64
        Dim lSmanCode As Integer, lSmanCommPer As Integer, lDealerCode As Integer, lDealerCommPer As Integer
        Dim lFirstTrn As Integer
        Dim lstrVchNo, lStatus, lChqNo, lLSBType As String
        Dim ldtChq As Date

        ' The date check is skipped only for a petty-cash receipt dated exactly gS0UnlockDate. A
        ' True result from DtValidation rejects the date.
        If rbPettyCash.Checked = False Or gS0UnlockDate <> dtDate.Value Then
            If DtValidation(dtDate.Value.ToShortDateString, False, False) = True Then
                dtDate.Focus()
                Exit Sub
            End If
        End If


        ' A receipt needs its first narration. Focus returns to the date picker.
        If ESPLTBNarr1.Text = "" Then dtDate.Focus() : Exit Sub

        ' Asks the calling ledger screen to reload once this receipt is saved.
        If mInvoked Then gLedgerRefresh = True
        ' An "R0" voucher skips the Sale1 insert further down.
        If rbPettyCash.Checked = True Then
            lstrVchNo = "R0"
        Else
            lstrVchNo = "RT"
        End If
        ' The cheque date is always overwritten with the voucher date, so ldtChq equals lVdt.
        dtChq.Value = dtDate.Value
        lVdt = dtDate.Value
        lVno = Val(ESPLTBNo.Text)
        lChqNo = UCase(Trim(ESPLTBChqNo.Text))
        ldtChq = dtChq.Value
        ' The cheque number sets the mode code: "NEFT" gives N, "******" gives *, anything else
        ' gives Q. For example, "neft " is trimmed and upper-cased, so it also gives N.
        If rbCheque.Checked Then
            If lChqNo = "NEFT" Then
                lLSBType = "N"
            ElseIf lChqNo = "******" Then
                lLSBType = "*"
            Else
                lLSBType = "Q"
            End If
            If chkICICIBank.Checked = True Then
                lAcNo = 3172
            Else
                lAcNo = 3170
            End If
        ElseIf rbAdjustment.Checked Then
            Dim lMsg As String = "Amount trf. to DISCOUNT !!!!" & vbCrLf & vbCrLf & "Want to Continue ..."
            ' DefaultButton2 makes No the default answer.
            If MsgBox(lMsg, MsgBoxStyle.Critical + MsgBoxStyle.DefaultButton2 + MsgBoxStyle.YesNo, "DorreTra") = vbNo Then Exit Sub
            lLSBType = "A"
            lAcNo = -60

        ElseIf RbBadDebts.Checked Then
            lLSBType = "B"
            lAcNo = 2067
        ElseIf rbTds.Checked Then
            ' Column 0 of the selected row holds the bill date.
            lBillDt = GridUF(0, GridUF.CurrentRow.Index).Value
            If FinancialYear(lVdt) <> FinancialYear(lBillDt) Then
                Dim lMsg As String = "Mismatch in Bill Date and Receipt Date Financial Year !!!" & vbCrLf & vbCrLf & "Want to Continue ..."
                If MsgBox(lMsg, MsgBoxStyle.Critical + MsgBoxStyle.DefaultButton2 + MsgBoxStyle.YesNo, "DorreTra") = vbNo Then Exit Sub
            End If
            lLSBType = "T"
            ' If FinancialYear returned 2023, this yields "AT" & "23" & "24" = "AT2324".
            lTdsAvdt = "AT" & Mid(FinancialYear(lBillDt), 3, 2) & Mid(FinancialYear(lBillDt) + 1, 3, 2)
            gStrSql = "Select code from Acm where altercode='" & lTdsAvdt & "'"
            lDrReader = gClsDA.GetRecords(gStrSql)
            ' If several rows match, the last one wins. If none match, lAcNo keeps its default of
            ' 0 and the next check stops the save.
            Do While lDrReader.Read
                lAcNo = lDrReader("code")
            Loop
            lDrReader.Close()
            If lAcNo = 0 Then
                MsgBox("Advance Tax Account ( " & lTdsAvdt & " ) not found", MsgBoxStyle.OkCancel, "DorreTra")
                Exit Sub
            End If
        ElseIf rbByDealer.Checked Then
            lLSBType = "D"
            lAcNo = mDealerCode
        Else
            ' Cash and petty cash both fall through to mode C.
            lLSBType = "C"
            lAcNo = -500
        End If
        ' Val gives 0 for non-numeric text. A zero amount then skips every write except the "*"
        ' path.
        lamt = Val(ESPLTBAmount.Text)
        lNarr1 = Trim(ESPLTBNarr1.Text)
        lNarr2 = Trim(ESPLTBNarr2.Text)
        lNarr3 = Trim(ESPLTBNarr3.Text)
        lNarr4 = Trim(ESPLTBNarr4.Text)
        lNarr5 = Trim(ESPLTBNarr5.Text)
        lNarr6 = Trim(ESPLTBNarr6.Text)
        lNarr7 = Trim(ESPLTBNarr7.Text)
        lNarr8 = Trim(ESPLTBNarr8.Text)
        lNarr9 = Trim(ESPLTBNarr9.Text)
        lNarr10 = Trim(ESPLTBNarr10.Text)
        ' Grid columns used: 0 bill date, 2 bill amount, 3 voucher type, 4 voucher number, 5
        ' service amount, 7 TDS, 8 delete flag, 9 status.
        lvtype = GridUF(3, GridUF.CurrentRow.Index).Value
        lAvdt = GridUF(0, GridUF.CurrentRow.Index).Value
        lAvNoval = Val(GridUF(4, GridUF.CurrentRow.Index).Value)
        lBillAmt = Val(GridUF(2, GridUF.CurrentRow.Index).Value)
        lServiceAmt = Val(GridUF(5, GridUF.CurrentRow.Index).Value)
        lTDSAmt = Val(GridUF(7, GridUF.CurrentRow.Index).Value)
        lDelFlag = GridUF(8, GridUF.CurrentRow.Index).Value
        lStatus = GridUF(9, GridUF.CurrentRow.Index).Value

        ' A voucher number of 0 means the receipt is not tied to a bill, so Sale1 is not read.
        ' Otherwise lFirstTrn becomes 1 for a first transaction and 2 for AMC or NEW. It stays 0
        ' for any other status.
        If lAvNoval <> 0 Then
            gStrSql = "Select * from Sale1 where Vtype = '" & SqlText(lvtype) & "' and Vdt = '" & lAvdt & "' and Vno = " & lAvNoval
            lDrReader = gClsDA.GetRecords(gStrSql)
            Do While lDrReader.Read
                If lDrReader("FirstTrn") = True Then
                    lFirstTrn = 1
                ElseIf lDrReader("Status") = "AMC" Or lDrReader("Status") = "NEW" Then
                    lFirstTrn = 2
                    mSBStatus = "AMC"
                ElseIf lDrReader("Status") = "EINV" Then
                    mSBStatus = "EINV"
                End If
                lSmanCode = lDrReader("SMan")
                lSmanCommPer = lDrReader("SManCommPer")
                lDealerCode = lDrReader("Dealer")
                lDealerCommPer = lDrReader("DealerCommPer")
            Loop
            lDrReader.Close()
        End If
        ' Opens the bracket that ExecuteBCA("C") closes at EndInsert. Every path after this line
        ' reaches that call.
        ExecuteBCA("B", "", 0)
        ' The "******" path only adds the amount to the bill's AmtRecd and stores a negated
        ' voucher number in Adjustment. For example, voucher 45 is stored as -45. No Sale1 or Trn
        ' row is written.
        If lLSBType = "*" Then
            gStrSql = "update Sale1 set AmtRecd = isnull(AmtRecd,0) + " & lamt & " where vtype = '" & SqlText(lvtype) & "' and vdt = '" & lAvdt & "' and vno = " & lAvNoval
            ExecuteBCA("", gStrSql, 0)
            lVno = lVno * -1
            gStrSql = "insert into Adjustment(vtype,vno,vdt,avtype,avno,avdt,amt,slcd,acno,status) " & _
                      " values('" & lstrVchNo & "'," & lVno & ",'" & lVdt & "','" & SqlText(lvtype) & "'," & lAvNoval & ",'" & lAvdt & "'," & _
                      lamt & ",'" & Slcd & "'," & Code & ",'" & lLSBType & "')"
            ExecuteBCA("", gStrSql, 0)
            GoTo EndInsert
        End If
        ' A zero or negative amount writes nothing but still runs the closing ExecuteBCA call.
        If lamt > 0 Then
            If lstrVchNo <> "R0" Then
                If lLSBType = "N" Or lLSBType = "Q" Or lLSBType = "C" Then
                    ' Only NEFT, cheque and cash receipts touch subscription years.
                    UpdateSubscriptionYear(lStatus)
                End If
                ' AmtRecd equals the amount only when a bill is linked, and 0 otherwise. ptvno
                ' stores the counter account and pisno is fixed at 1.
                gStrSql = "insert into Sale1(vtype,vno,vdt,slcd,acno,Qty,Rate,Amt,LorC,TaxPer,TaxAmt,BillAmt,AmtRecd,TaxRetInv," & _
                          "Narr1,Narr2,Narr3,Narr4,Narr5,Narr6,Narr7,Narr8,Narr9,Narr10,FirstTrn,Status,Mode,ChqNo,ChqDt,Dealer,pisno,postdt,ptvno) " & _
                          " values('" & lstrVchNo & "'," & lVno & ",'" & lVdt & "','" & Slcd & "'," & Code & ",0" & ",0,0,'',0" & "," & _
                          "0," & lamt & "," & IIf(Val(GridUF(4, GridUF.CurrentRow.Index).Value) <> 0, lamt, 0) & ",'','" & SqlText(lNarr1) & "','" & SqlText(lNarr2) & _
                          "','" & SqlText(lNarr3) & "','" & SqlText(lNarr4) & "','" & SqlText(lNarr5) & "','" & SqlText(lNarr6) & "','" & SqlText(lNarr7) & "','" & SqlText(lNarr8) & "','" & SqlText(lNarr9) & _
                          "','" & SqlText(lNarr10) & "'" & "," & 0 & ",'','" & lLSBType & "','" & SqlText(lChqNo) & "','" & ldtChq & "'," & mDealerCode & ",1,'" & _
                          lVdt & "'," & lAcNo & ")"
                ExecuteBCA("", gStrSql, 0)
            End If
            If Val(GridUF(4, GridUF.CurrentRow.Index).Value) <> 0 Then
                ' SaveAdj receives the bill's commission and first-transaction data gathered
                ' above. It also gets narrations 1 and 2 joined by a space.
                SaveAdj(lstrVchNo, lVdt, lVno, lvtype, lAvdt, lAvNoval, lamt, lNarr1 & " " & lNarr2, _
                        lAcNo, Slcd, Code, lBillAmt, lFirstTrn, lServiceAmt, lTDSAmt, _
                         lDelFlag, lNarr2, lSmanCode, lSmanCommPer, lDealerCode, lDealerCommPer, lLSBType)
            Else
                ' This credit line is posted to the party (Slcd, Code). Its Cr fields point at the
                ' GL counter account.
                gStrSql = "insert into Trn(vtype,vno,vdt,slcd,acno,amt,dc,narr,status,Crslcd,Cracno,Cash) " & _
                          " values('" & lstrVchNo & "'," & lVno & ",'" & lVdt & "','" & Slcd & "'," & Code & "," & lamt & ",'Cr','" _
                          & SqlText(lNarr1) & "','S','GL'," & lAcNo & ",'" & IIf(rbPettyCash.Checked = True, "Y", "N") & "')"
                ExecuteBCA("", gStrSql, 0)
                ' The matching debit on the counter account is written for non-petty cash, Q, NEFT
                ' or "CASH" receipts. Other modes leave only the credit line.
                If (lLSBType = "C" And rbPettyCash.Checked = False) Or lLSBType = "Q" Or lChqNo = "NEFT" Or lChqNo = "CASH" Then
                    gStrSql = "insert into Trn(vtype,vno,vdt,slcd,acno,amt,dc,narr,status,Crslcd,Cracno,Cash) " & _
                          " values('" & lstrVchNo & "'," & lVno & ",'" & lVdt & "','" & "GL" & "'," & lAcNo & "," & lamt & ",'Dr','" _
                              & SqlText(lNarr1) & "','S'" & ",'" & Slcd & "'," & Code & ",'N')"
                    ExecuteBCA("", gStrSql, 0)
                End If
            End If

            If rbCash.Checked = True Or rbCheque.Checked = True Or rbPettyCash.Checked = True Then
                ' Answering Yes makes this date the default stored in gReceiptDate for the next
                ' receipt.
                If gReceiptDate <> dtDate.Value Then
                    If MsgBox("Want to set as current date ...", MsgBoxStyle.ApplicationModal + MsgBoxStyle.DefaultButton2 + MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                        gReceiptDate = dtDate.Value
                    End If
                End If
            End If
            ' Clears the party account's multiuser column after saving.
            gStrSql = "update acm set multiuser = '' where code = " & Code
            ExecuteBCA("", gStrSql, 0)

            gWarrantyExtendRT = True
            If rbCheque.Checked = True Then gStopFocusNextRow = True
        End If
EndInsert:
        ExecuteBCA("C", "", 0)
        ' The form closes unless this is a positive Q or NEFT receipt with no linked bill for an
        ' account other than 1871. In that case the receipt amount is kept in lblBalance.Tag so it
        ' can be spread over bills in GridAdj.
        If Val(GridUF(4, GridUF.CurrentRow.Index).Value) <> 0 Or Code = 1871 Or (lLSBType <> "Q" And lLSBType <> "N") Or lLSBType = "*" Then
            Me.Close()
        Else
            FillAdj(Code, Slcd, 0, False)

            gbAdj.Enabled = True
            ESPLTBAdjEntry.Visible = True
            lblBalance.Visible = True
            lblBalance.Tag = lamt
            GridAdj.CurrentCell = GridAdj(3, GridAdj.CurrentRow.Index)
            SetGridText()
            gbEntry.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Maps a bill status to its year column in acm. abs turns a negative year positive. Any other
    ''' status changes nothing.
    ''' </summary>
    Private Sub UpdateSubscriptionYear(ByVal lStatus As String)
        Dim lFieldName As String

        Select Case lStatus
            Case "PCAPP"
                lFieldName = "PCAppYear"
            Case "MOBPO"
                lFieldName = "OrdAppYear"
            Case "WBSNS"
                lFieldName = "WebSNSYear"
            Case Else
                Exit Sub
        End Select
        gStrSql = "update acm set " & lFieldName & "=abs(" & lFieldName & ") where code = " & Code
        ExecuteBCA("", gStrSql, 0)

    End Sub

    ''' <summary>
    ''' Doubles single quotes so the value can sit inside a SQL string literal. For example, it's
    ''' becomes it''s.
    ''' </summary>
    Private Function SqlText(ByVal lValue As String) As String
        Return Replace(lValue, "'", "''")
    End Function

End Class
