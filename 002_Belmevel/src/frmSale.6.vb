Imports System.Math
Imports System.Drawing.Printing
Imports Newtonsoft.Json
Imports System.Net.Http.Headers

Partial Public Class frmSale
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shows the sale lock, VAT return lock and financial-year range, then restricts the form by
    ''' gUser. Any user other than "MASTER" loses the salesman and dealer commission fields, the PDF
    ''' option, and Save and Delete. "USER", or "SUPERVISOR" when mInvoked is True, also gets
    ''' quantity, rate, commission, narration and adjustment input locked. In add mode (mMode "A")
    ''' it finally fills the number-of-users box.
    ''' </summary>
    Private Sub frmSale_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        lblSaleLck.Text = "Sale Lock :- " & gSaleLock
        lblVatLck.Text = "VAT Return Lock :- " & gVATReturnLock
        lblFinyr.Text = "Fin. year from :- " & gFyearFrom & "  to  " & gFyearTo

        If gUser <> "MASTER" Then
            lblSMan.Visible = False
            lblDealer.Visible = False
            Label10.Visible = False
            Label11.Visible = False
            ESPLTBSManComm.Visible = False
            ESPLTBSManAmt.Visible = False
            ESPLTBDealerComm.Visible = False
            ESPLTBDealerAmt.Visible = False
            chkPDF.Enabled = False
            btnSave.Enabled = False
            btnDelete.Enabled = False
        End If

        ' Narration boxes keep whatever case the user types, overriding any casing set on the
        ' controls.
        ESPLTBNarr1.CharacterCasing = CharacterCasing.Normal
        ESPLTBNarr2.CharacterCasing = CharacterCasing.Normal
        ESPLTBNarr3.CharacterCasing = CharacterCasing.Normal
        ESPLTBNarr4.CharacterCasing = CharacterCasing.Normal
        ESPLTBNarr5.CharacterCasing = CharacterCasing.Normal
        ESPLTBNarr6.CharacterCasing = CharacterCasing.Normal
        ESPLTBNarr7.CharacterCasing = CharacterCasing.Normal
        ESPLTBNarr8.CharacterCasing = CharacterCasing.Normal
        ESPLTBNarr9.CharacterCasing = CharacterCasing.Normal
        ESPLTBNarr10.CharacterCasing = CharacterCasing.Normal

        ' A SUPERVISOR with mInvoked False skips this block and keeps all these fields editable.
        If gUser = "USER" Or (gUser = "SUPERVISOR" And mInvoked = True) Then
            btnAdjSave.Enabled = False
            ESPLTBQty.Enabled = False
            ESPLTBSManComm.Enabled = False
            ESPLTBDealerComm.Enabled = False
            btnAddChange.Visible = False
            ESPLTBRate.Enabled = False
            ESPLTBNarr1.Enabled = False
            ESPLTBNarr2.Enabled = False
            ESPLTBNarr3.Enabled = False
            ESPLTBNarr4.Enabled = False
            ESPLTBNarr5.Enabled = False
            ESPLTBNarr6.Enabled = False
            ESPLTBNarr7.Enabled = False
            ESPLTBNarr8.Enabled = False
            ESPLTBNarr9.Enabled = False
            ESPLTBNarr10.Enabled = False
            txtNoOfUser.Enabled = False
            ' Within this restricted block only a SUPERVISOR keeps the mail checkbox usable.
            If gUser <> "SUPERVISOR" Then
                ChkMail.Enabled = False
            End If
            ' A supervisor on an "SB" voucher gets mail pre-ticked and keeps Print, while every
            ' other restricted case loses Print.
            If mVtype = "SB" And gUser = "SUPERVISOR" Then
                ChkMail.CheckState = CheckState.Checked
            Else
                btnPrint.Enabled = False
            End If
        End If
        If gUser <> "MASTER" Then
            btnDelete.Visible = False
            btnAddChange.Visible = False
            ChkEInv.Enabled = False
            chkServiceInv.Enabled = False
        End If

        ' A non-empty gSaleNarr1 means narrations are already held from an earlier copy, so the
        ' button becomes "Paste". Otherwise the copy button is hidden in add mode or for
        ' non-MASTER users.
        If gSaleNarr1 <> "" Then
            btnCopyInv.Text = "Paste"
        ElseIf mMode = "A" Or gUser <> "MASTER" Then
            btnCopyInv.Visible = False
        End If

        ' When pEntryMode is True, Print is hidden whatever the role rules above decided.
        If pEntryMode = True Then
            btnPrint.Visible = False
        End If

        If mMode = "A" Then
            FillNarrMaxUser()
        End If

    End Sub

    ''' <summary>
    ''' Reads maxuser for account Code from acm, treating '#Null' as 'ONE' and excluding rows
    ''' holding 'MAX'. The value goes through GetMaxUser into txtNoOfUser, and SetNarr6NOU is then
    ''' called. With no matching row the box is left untouched; the whole step is skipped when
    ''' gCompAlias is "SH".
    ''' </summary>
    Private Sub FillNarrMaxUser()
        If gCompAlias = "SH" Then Exit Sub
        Dim Lrd As SqlClient.SqlDataReader
        Lrd = gClsDA.GetRecords("select case when maxuser = '#Null' then 'ONE' else maxuser end as maxuser from acm where maxuser <> 'MAX' and code=" & Code)
        If Lrd.HasRows = True Then
            ' Only the first returned row is used.
            Lrd.Read()
            txtNoOfUser.Text = GetMaxUser(Lrd("maxuser"))
            SetNarr6NOU()
        End If
        Lrd.Close()
    End Sub

    ''' <summary>
    ''' Any date change marks the form as changed and keeps mVdt in step with the picker.
    ''' </summary>
    Private Sub dtDate_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtDate.ValueChanged
        mChange = True
        mVdt = dtDate.Value
    End Sub

    ''' <summary>
    ''' Clicking the PDF box sends Enter, which chkPDF_KeyDown turns into a move to Save.
    ''' </summary>
    Private Sub chkPDF_Click(sender As Object, e As EventArgs) Handles chkPDF.Click
        SendKeys.Send("{ENTER}")
    End Sub

    Private Sub chkPDF_KeyDown(sender As Object, e As KeyEventArgs) Handles chkPDF.KeyDown
        If e.KeyCode = Keys.Enter Then btnSave.Focus()
    End Sub

    ''' <summary>
    ''' Removes the old voucher (oldVtype/oldVdt/oldVno) from Trn and EInvoice, and its QR row keyed
    ''' by oldGSTVno. The Sale1 header is physically deleted only when btnType is "Delete" and the
    ''' type is "S0" or "DN"; otherwise it stays with Status 'C'. btnDelete_Click calls this between
    ''' its ExecuteBCA "B" and "C" calls.
    ''' </summary>
    Private Sub DelBill(btnType As String)

        gStrSql = "delete from Trn where vtype = '" & oldVtype & "' and vdt = '" & oldVdt & "' and vno = " & oldVno
        ExecuteBCA("", gStrSql, 0)

        gStrSql = "delete from EInvoice where vtype = '" & oldVtype & "' and vdt = '" & oldVdt & "' and vno = " & oldVno
        ExecuteBCA("", gStrSql, 0)

        gStrSql = "delete from ICICIQRCode where MerchantTranId = '" & oldGSTVno & "'"
        ExecuteBCA("", gStrSql, 0)

        If btnType = "Delete" And (oldVtype = "S0" Or oldVtype = "DN") Then
            gStrSql = "delete from Sale1 where vtype = '" & oldVtype & "' and vdt = '" & oldVdt & "' and vno = " & oldVno
            ExecuteBCA("", gStrSql, 0)
        Else
            gStrSql = "update Sale1 set Status = 'C' where vtype = '" & oldVtype & "' and vdt = '" & oldVdt & "' and vno = " & oldVno
            ExecuteBCA("", gStrSql, 0)
        End If
    End Sub

    ''' <summary>
    ''' Unwinds the adjustments the old voucher made, one per pass of the outer loop. Each pass
    ''' keeps the last row read, subtracts its Amt from AmtRecd of the adjusted sale, then deletes
    ''' that adjustment row, so the next query returns one row fewer. Example: adjustments of 500
    ''' and 300 take two passes, and a third pass finds nothing and exits.
    ''' </summary>
    Private Sub DelAdj()
        Dim LSaleType As String = ""
        Dim LSaleDate As Date
        Dim LSaleNo As Integer = 0
        Dim LAmt As Double
        Dim Lrd As SqlClient.SqlDataReader
        Do While True
            ' Reset on every pass so that an empty result leaves 0 and ends the loop.
            LSaleNo = 0
            gStrSql = "select aVtype,aVdt,aVno,Amt from adjustment where vtype = '" & oldVtype & "' and vdt = '" & oldVdt & "' and vno = " & oldVno
            ' Read through gSqlTransaction so it sees the deletions already made in this same pass
            ' sequence.
            Lrd = gClsDA.GetRecords(gStrSql, gSqlTransaction)
            Do While Lrd.Read()
                LSaleType = Lrd("Avtype").ToString
                LSaleNo = Lrd("Avno")
                LSaleDate = Lrd("aVdt")
                LAmt = Lrd("Amt")
            Loop
            Lrd.Close()
            If LSaleNo = 0 Then Exit Sub

            gStrSql = "update Sale1 set AmtRecd = amtrecd - " & LAmt & " where vtype = '" & LSaleType & "' and vdt = '" & LSaleDate & "' and vno = " & LSaleNo
            ExecuteBCA("", gStrSql, 0)

            gStrSql = "delete from adjustment where vtype = '" & oldVtype & "' and vdt = '" & oldVdt & "' and vno = " & oldVno & " and avtype = '" & LSaleType & "' and avdt = '" & LSaleDate & "' and avno = " & LSaleNo
            ExecuteBCA("", gStrSql, 0)
        Loop
    End Sub

    ''' <summary>
    ''' Refuses deletion when an 'ACT' e-invoice exists, or when an Adjustment row names this
    ''' invoice as the adjusted voucher. Otherwise, after confirmation, it deletes the bill and
    ''' clears the e-invoice service link when mStatus is "EINV". It then unwinds this voucher's own
    ''' adjustments, finishes with ExecuteBCA "C" and closes. The checks use the m* keys while the
    ''' deletes use the old* keys.
    ''' </summary>
    Private Sub btnDelete_Click(sender As Object, e As EventArgs) Handles btnDelete.Click

        gStrSql = "Select count(*) From sale1 s inner join eInvoice e on s.vtype=e.vtype and s.vdt=e.vdt and s.vno=e.vno where s.vtype = '" & mVtype & "' and s.vdt = '" & mVdt & "' and s.vno = " & mVno & " and UploadMsg='ACT'"
        If gClsDA.GetRecordsScalar(gStrSql) > 0 Then
            MsgBox("Can't Delete !!!, EInvoice Generated ??? ", vbInformation + vbOKOnly)
        Else
            If MsgBox("Want to delete Invoice/Bill", vbQuestion + vbYesNo) = vbYes Then
                Dim LResult As Long
                If mMode = "M" Then
                    ' In modify mode the ledger is flagged for refresh.
                    gLedgerRefresh = True
                End If
                gStrSql = "Select count(*) From Adjustment where avtype = '" & mVtype & "' and avdt = '" & mVdt & "' and avno = " & mVno
                LResult = gClsDA.GetRecordsScalar(gStrSql)
                If LResult > 0 Then
                    MsgBox("Can't Delete !!!, Invoice adjusted in Receipt !!!", vbCritical + vbOKOnly)
                Else
                    ExecuteBCA("B", "", 0)
                    DelBill("Delete")
                    If mStatus = "EINV" Then
                        ' Clears Tag and the voucher link on the 'EI' ServicesCount row tied to
                        ' this voucher and account, with the date formatted as dd-MMM-yyyy.
                        gStrSql = "update ServicesCount set Tag='',Vtype=null,vdt=null,Vno=null where type='EI' and Vtype='" & oldVtype & "' and Vdt='" & Format(oldVdt, "dd-MMM-yyyy") & "' and Vno=" & oldVno & " and acno=" & Code
                        ExecuteBCA("", gStrSql, 0)
                    End If
                    gStrSql = "Select count(*) From Adjustment where vtype = '" & mVtype & "' and vdt = '" & mVdt & "' and vno = " & mVno
                    ' Counted through the open transaction, after DelBill has run.
                    LResult = gClsDA.GetRecordsScalar(gStrSql, gSqlTransaction)
                    If LResult > 0 Then
                        DelAdj()
                    End If

                    ExecuteBCA("C", "", 0)
                    Me.Close()
                    Exit Sub
                End If
            End If
        End If
        ' Reached only when nothing was deleted.
        btnExit.Focus()

    End Sub

    ''' <summary>
    ''' Lays ESPLTBAdjEntry over the current GridAdj cell, sized to it, so it acts as an in-place
    ''' editor. When the cell holds 0 it proposes column 2 of the row if the balance in
    ''' lblBalance.Tag covers it, and the whole balance otherwise. Example: a balance of 400 against
    ''' 650 proposes 400. An empty cell throws on ToString, so the box is cleared.
    ''' </summary>
    Private Sub SetGridText()
        Dim LGrid As DataGridView

        LGrid = GridAdj
        ESPLTBAdjEntry.Top = LGrid.Top + LGrid.GetCellDisplayRectangle(LGrid.CurrentCell.ColumnIndex, LGrid.CurrentCell.RowIndex, True).Top
        ESPLTBAdjEntry.Height = LGrid.CurrentCell.Size.Height
        ESPLTBAdjEntry.Left = LGrid.Left + LGrid.GetCellDisplayRectangle(LGrid.CurrentCell.ColumnIndex, LGrid.CurrentCell.RowIndex, True).Left
        ESPLTBAdjEntry.Width = LGrid.CurrentCell.Size.Width
        Try
            ESPLTBAdjEntry.Text = LGrid.CurrentCell.Value.ToString()

            If Val(ESPLTBAdjEntry.Text) = 0 Then
                If Val(lblBalance.Tag) >= Val(LGrid.Item(2, LGrid.CurrentRow.Index).Value) Then
                    ESPLTBAdjEntry.Text = LGrid.Item(2, LGrid.CurrentRow.Index).Value
                Else
                    ESPLTBAdjEntry.Text = lblBalance.Tag
                End If
            End If
        Catch ex As Exception
            ESPLTBAdjEntry.Text = ""
        End Try

        ' The balance label moves to the edited row and is shown with two decimals.
        lblBalance.Top = ESPLTBAdjEntry.Top
        lblBalance.Text = "`" & Format(Val(lblBalance.Tag), "#0.00")
        ESPLTBAdjEntry.Text = Format(Val(ESPLTBAdjEntry.Text), "#0.00")

        SelText(ESPLTBAdjEntry, 0, 0)
        ESPLTBAdjEntry.Focus()
        LGrid = Nothing
    End Sub

    ''' <summary>
    ''' Enter, Up and Down are suppressed so the textbox does not act on them; this handler drives
    ''' grid navigation itself.
    ''' </summary>
    Private Sub ESPLTBAdjEntry_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ESPLTBAdjEntry.KeyDown

        Select Case e.KeyCode
            Case 13  'ENTER KEY CODE IS 13
                e.SuppressKeyPress = True
                ' Enter does nothing on the last row or on a row whose column 5 is 0.
                If GridAdj.CurrentRow.Index = GridAdj.RowCount - 1 Then  'CHECK ROW COUNT If LAST ROW
                    Exit Sub
                End If
                If Val(GridAdj.Item(5, GridAdj.CurrentRow.Index).Value) = 0 Then
                    Exit Sub
                End If
                ' An amount above column 2 is clamped to that value and left for re-entry. Only an
                ' amount within it is written to column 3, after which the balance is recomputed.
                If Val(ESPLTBAdjEntry.Text) > Val(GridAdj.Item(2, GridAdj.CurrentRow.Index).Value) Then
                    ESPLTBAdjEntry.Text = Format(Val(GridAdj.Item(2, GridAdj.CurrentRow.Index).Value), "#0.00")
                Else
                    GridAdj.Item(3, GridAdj.CurrentRow.Index).Value = Format(Val(ESPLTBAdjEntry.Text), "#0.00")
                    lblBalance.Tag = Balance()
                    ' While balance remains, editing moves to the next row and saves at once if
                    ' the proposal there is 0. A balance of 0 or less saves immediately. Example:
                    ' on a 1000 bill, entering 1000 on the first row saves.
                    If Val(lblBalance.Tag) > 0 Then
                        GridAdj.CurrentCell = GridAdj.Item(3, GridAdj.CurrentRow.Index + 1)  '---- GOTO NEXT CELL OF GRID  
                        SetGridText()
                        If Val(ESPLTBAdjEntry.Text) = 0 Then btnAdjSave.PerformClick()
                    Else
                        btnAdjSave.PerformClick()

                    End If
                End If
            Case 38  'UP ARROW KEY CODE IS 38
                e.SuppressKeyPress = True
                If GridAdj.CurrentRow.Index = 0 Then  'CHECK ROW COUNT If 1ST ROW
                    Exit Sub
                End If
                ' Moves up one row, staying in column 3.
                GridAdj.CurrentCell = GridAdj.Item(3, GridAdj.CurrentRow.Index - 1)  '---- GOTO PREVIOUS CELL OF GRID  
                SetGridText()
                Exit Sub

            Case 40  'DOWN ARROW KEY CODE IS 40
                e.SuppressKeyPress = True
                If GridAdj.CurrentRow.Index = GridAdj.RowCount - 1 Then  'CHECK ROW COUNT If LAST ROW
                    Exit Sub
                End If
                ' Down stops at the same limits as Enter: the last row, or a row whose column 5 is
                ' 0.
                If Val(GridAdj.Item(5, GridAdj.CurrentRow.Index).Value) = 0 Then
                    Exit Sub
                End If
                GridAdj.CurrentCell = GridAdj.Item(3, GridAdj.CurrentRow.Index + 1)  '---- GOTO NEXT CELL OF GRID  
                SetGridText()
        End Select
    End Sub

    ''' <summary>
    ''' Starts from the bill amount and subtracts column 3 of each row whose column 5 is non-zero.
    ''' Example: a bill of 1000 with 300 and 250 entered gives 450. Rows skipped here are also
    ''' skipped by btnAdjSave_Click.
    ''' </summary>
    Private Function Balance() As Double
        Dim LGrid As DataGridView
        Dim j As Integer
        Dim LBalance As Double

        LBalance = Val(ESPLTBBillAmt.Text)
        LGrid = GridAdj
        For j = 0 To LGrid.RowCount - 1
            If Val(LGrid.Item(5, j).Value) = 0 Then Continue For
            LBalance = LBalance - Val(LGrid.Item(3, j).Value)
        Next j
        LGrid = Nothing
        Balance = LBalance
    End Function

    ''' <summary>
    ''' For each row with non-zero columns 5 and 3, adds the amount to AmtRecd of this sale and of
    ''' the adjusted voucher, then inserts the pair into Adjustment. This sale is "S0" for Cash and
    ''' "SB" otherwise. The adjusted voucher takes its type from column 4, date from column 0 and
    ''' number from column 5. Each row is its own "B", "", "C" sequence of ExecuteBCA calls. The
    ''' form closes with the saved message even when no row had an amount.
    ''' </summary>
    Private Sub btnAdjSave_Click(sender As Object, e As EventArgs) Handles btnAdjSave.Click

        Dim LSaleNo As String
        Dim LSaleType As String = ""
        Dim LSaleDate As Date
        Dim LAdjVtype As String = ""
        Dim LAdjVno As String
        Dim LAdjVdt As Date
        Dim LAmt As Double
        Dim i As Integer
        If rbCash.Checked = True Then
            LSaleType = "S0"
        Else
            LSaleType = "SB"
        End If
        ' Converting through ToShortDateString drops the time part of the picker value.
        LSaleDate = (dtDate.Value.ToShortDateString)
        LSaleNo = Val(ESPLTBNo.Text)
        For i = 0 To GridAdj.RowCount - 1
            If Val(GridAdj.Item(5, i).Value) = 0 Then
                Continue For
            Else
                If Val(GridAdj.Item(3, i).Value) = 0 Then Continue For

                LAmt = Val(GridAdj.Item(3, i).Value)
                LAdjVtype = Trim(GridAdj.Item(4, i).Value)
                LAdjVdt = Trim(GridAdj.Item(0, i).Value)
                LAdjVno = Val(GridAdj.Item(5, i).Value)
                ' isnull treats a missing AmtRecd as 0 before adding.
                gStrSql = "update Sale1 set AmtRecd = isnull(AmtRecd,0) + " & LAmt & " where vtype = '" & LSaleType & "' and vdt = '" & LSaleDate & _
                      "' and vno = " & LSaleNo
                ExecuteBCA("B", gStrSql, 0)
                gStrSql = "update Sale1 set AmtRecd = isnull(AmtRecd,0) + " & LAmt & " where vtype = '" & LAdjVtype & "' and vdt = '" & LAdjVdt & _
                           "' and vno = " & LAdjVno
                ExecuteBCA("", gStrSql, 0)
                gStrSql = "insert into Adjustment(vtype,vno,vdt,avtype,avno,avdt,amt,slcd,acno)  values('" & LSaleType & "'," & LSaleNo & ",'" & LSaleDate & "','" & LAdjVtype & "'," & LAdjVno & ",'" & LAdjVdt & "'," & LAmt & ",'" & Slcd & "'," & Code & ")"
                ExecuteBCA("C", gStrSql, 0)
            End If
        Next i

        MsgBox("Adjustment Saved", vbInformation + vbOKOnly)
        Me.Close()
    End Sub
    ''' <summary>
    ''' Fills the salesman name, unless LDealerCommPer is set, and the dealer name from the SMan and
    ''' Dealer tables. With LDealerCommPer it also loads the dealer's Commision percent and computes
    ''' amount × percent / 100, rounded to whole units by the "0" format. Example: 25000 at 2 gives
    ''' 500. If several rows match, the last one read wins.
    ''' </summary>
    Private Sub PickSManDealer(Optional LDealerCommPer As Boolean = False)
        Dim Lrd As SqlClient.SqlDataReader

        If LDealerCommPer = False Then
            gStrSql = "Select Name from SMan where Code = " & mSMan
            Lrd = gClsDA.GetRecords(gStrSql)
            Do While Lrd.Read()
                lblSMan.Text = Lrd("Name").ToString
            Loop
            Lrd.Close()
        End If
        gStrSql = "Select Name,Commision from Dealer where Code = " & mDealer
        Lrd = gClsDA.GetRecords(gStrSql)
        Do While Lrd.Read()
            lblDealer.Text = Lrd("Name").ToString
            If LDealerCommPer = True Then
                ESPLTBDealerComm.Text = Format(Lrd("Commision"), "0")
                ESPLTBDealerAmt.Text = Format((Val(ESPLTBAmt.Text) * Val(ESPLTBDealerComm.Text)) / 100, "0")
            End If
        Loop
        Lrd.Close()

    End Sub

    ''' <summary>
    ''' The salesman amount is recomputed the same way whenever the percent box is left.
    ''' </summary>
    Private Sub ESPLTBSManComm_Validating(sender As Object, e As ComponentModel.CancelEventArgs) Handles ESPLTBSManComm.Validating
        ESPLTBSManAmt.Text = Format((Val(ESPLTBAmt.Text) * Val(ESPLTBSManComm.Text)) / 100, "0")
    End Sub

    Private Sub ESPLTBDealerComm_Validating(sender As Object, e As ComponentModel.CancelEventArgs) Handles ESPLTBDealerComm.Validating
        ESPLTBDealerAmt.Text = Format((Val(ESPLTBAmt.Text) * Val(ESPLTBDealerComm.Text)) / 100, "0")
    End Sub

    ''' <summary>
    ''' "S0" and "DN" vouchers are never printed here and the form stays open for them. For other
    ''' types it prints through BillPrintingExcel with the PDF and mail choices after confirmation,
    ''' and closes whether or not the user confirmed.
    ''' </summary>
    Private Sub btnPrint_Click(sender As Object, e As EventArgs) Handles btnPrint.Click

        If oldVtype = "S0" Or oldVtype = "DN" Then Exit Sub
        If MsgBox("Want to Print", vbQuestion + vbYesNo) = vbYes Then
            BillPrintingExcel(oldVtype, oldVdt, oldVno, chkPDF.CheckState, ChkMail.CheckState, True, Me, False)
        End If
        Me.Close()

    End Sub
    ''' <summary>
    ''' Clicking column 3 toggles its check state, while clicks in other columns are ignored.
    ''' </summary>
    Private Sub GridCancelled_CellMouseClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles GridCancelled.CellMouseClick
        If GridCancelled.CurrentCell.ColumnIndex <> 3 Then Exit Sub
        If GridCancelled.CurrentRow.Cells(3).Value = CheckState.Unchecked Then
            GridCancelled.CurrentRow.Cells(3).Value = CheckState.Checked
        Else
            GridCancelled.CurrentRow.Cells(3).Value = CheckState.Unchecked
        End If
    End Sub

End Class
