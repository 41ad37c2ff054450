' Loads a saved sale bill into this form for change, and keeps amounts, GST details, commission
' figures and narration in step while rate or quantity is edited. PickBillDetails reads the
' matching Sale1 row and fills the controls. It sets shared fields such as mMode, mStatus, Code
' and the old* key, which the form's other handlers read later. Much of the loading runs only when
' mInvoked is true, while amounts, narration and commission are filled every time. Leaving the
' rate or quantity box recalculates the bill through Calculations and SetGSTInfo, then copies the
' current GridUF description into the second narration.
Imports ESPLTextBox

Partial Public Class frmSale
    Inherits System.Windows.Forms.Form

    ' A new bill ("A") until PickBillDetails opens a saved one for change ("M").
    Private mMode As Object = "A"

    ''' <summary>
    ''' Besides the working key in mVtype, mVdt and mVno, the same key is kept in the old* fields.
    ''' </summary>
    Public Sub PickBillDetails(ByVal LVtype As String, ByVal LVdt As Date, ByVal LVno As Long)
        If mInvoked Then
            mVtype = LVtype
            mVdt = LVdt
            mVno = LVno

            oldVtype = LVtype
            oldVdt = LVdt
            oldVno = LVno

            mMode = "M"
            If gUser = "MASTER" Then btnUpdateNarr.Visible = True
            lblCommLock.Visible = False
            lblAmtPaid.Visible = False
            lblDateLocked.Visible = False
            ' Three independent checks follow: an "SB" bill dated on or before gSaleLock, paid
            ' commission, or a generated e-invoice. Each one disables delete, save and rate entry,
            ' and none of them re-enables these controls.
            If mVdt <= gSaleLock And mVtype = "SB" Then
                btnDelete.Enabled = False
                btnSave.Enabled = False
                ESPLTBRate.Enabled = False
                lblDateLocked.Visible = True
                lblDateLocked.Location = New Point(650, 100)
            End If
            If CheckCommissionPaid() = True Then
                btnDelete.Enabled = False
                btnSave.Enabled = False
                ESPLTBRate.Enabled = False
            End If
            If CheckEInvoiceGenerated() = True Then
                btnDelete.Enabled = False
                btnSave.Enabled = False
                ESPLTBRate.Enabled = False
            End If

            ' The date cannot be changed once a saved bill is opened.
            dtDate.Enabled = False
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

            dtDate.Value = LVdt
            ESPLTBNo.Text = LVno

        End If
        gbUF.Enabled = False

        ' Quotes in LVtype are doubled, while LVdt goes in through its implicit string conversion.
        ' isnull turns a missing EInvCount into 0 before it reaches mEInvCount.
        gStrSql = "Select isnull(EInvCount,0) as eInvCount,* from Sale1 where Vtype = '" & Replace(LVtype, "'", "''") & "' and Vdt = '" & LVdt & "' and Vno = " & LVno
        Dim mReader As SqlClient.SqlDataReader = gClsDA.GetRecords(gStrSql)
        Try
        ' When more than one row matches, each pass overwrites the controls, so the last row's
        ' values remain.
        Do While mReader.Read
            Code = mReader.Item("Acno")
            Slcd = mReader.Item("Slcd").ToString
            ESPLTBQty.Text = mReader.Item("Qty")
            ESPLTBRate.Text = Format(mReader.Item("Rate"), "#0.00")
            mRate = Format(mReader.Item("Rate"), "#0.00")
            ESPLTBAmt.Text = Format(mReader.Item("Amt"), "#0.00")
            ' Val reads back the formatted amount, so "1250.00" gives 1250.
            mOldAmt = Val(ESPLTBAmt.Text)
            mAmtRecd = mReader.Item("AmtRecd")
            mStatus = mReader.Item("Status").ToString
            mEInvCount = mReader.Item("eInvCount")
            If mInvoked Then txtNoOfUser.Text = mReader.Item("NoOfUser")

            If Val(mAmtRecd) <> 0 Then
                lblAmtPaid.Visible = True
                ' The paid amount is appended to whatever text the label already holds.
                lblAmtPaid.Text = lblAmtPaid.Text & " Rs. " & mAmtRecd & "/-"
                lblAmtPaid.Location = New Point(650, 190)
            End If

            If mInvoked Then
                mTR = mReader.Item("TaxRetInv").ToString
                mGSTNo = mReader.Item("GSTNo").ToString
                oldGSTVno = mReader.Item("GSTVNo").ToString
                lblGSTIN.Text = mGSTNo
                ' The caption and radio button come from the voucher type, and for "SB" they also
                ' come from mTR and mStatus. The radio buttons are then disabled, and only the
                ' checked one stays visible, so the type cannot be switched.
                Select Case LVtype
                    Case "SB"
                        Select Case mTR
                            Case "T" : lblTR.Text = "TAX INVOICE"
                            Case "R" : lblTR.Text = "RETAIL INVOICE"
                        End Select
                        If mStatus = "AMC" Then rbAMC.Checked = True Else rbSale.Checked = True
                    Case "S0" : lblTR.Text = "CHALLAN" : rbCash.Checked = True
                    Case "PI" : lblTR.Text = "PROFORMA INVOICE" : rbPI.Checked = True
                    Case "DN" : lblTR.Text = "DEBIT NOTE" : rbDebitNote.Checked = True
                End Select
                rbSale.Enabled = False
                rbCash.Enabled = False
                rbAMC.Enabled = False
                rbDebitNote.Enabled = False
                rbPI.Visible = False

                rbSale.Visible = rbSale.Checked
                rbCash.Visible = rbCash.Checked
                rbAMC.Visible = rbAMC.Checked
                rbPI.Visible = rbPI.Checked
                rbDebitNote.Visible = rbDebitNote.Checked
                mLorC = mReader.Item("LorC").ToString
                lblCentral.Visible = mLorC = "C"
                SetGSTLabels(mLorC)
                ESPLTBTaxAmt.Text = Format(mReader.Item("TaxAmt"), "#0.00")
                ESPLTBBillAmt.Text = Format(mReader.Item("BillAmt"), "#0.00")
            End If
            ' Narr6 is cleared here, but further down it is refilled from the row whenever the
            ' condition there holds.
            If mStatus = "EINV" Then
                ChkEInv.Checked = True
                ESPLTBNarr6.Text = ""
            ElseIf mStatus = "ServiceInv" Then
                chkServiceInv.Checked = True
                ESPLTBNarr6.Text = ""
            End If
            ChkEInv.Visible = ChkEInv.Checked
            chkServiceInv.Visible = chkServiceInv.Checked
            ' For a cash bill, Mid from position 9 drops the first eight characters. The next line
            ' also strips "CHALLAN" plus one separator from any bill, so "CHALLAN-ABC" becomes
            ' "ABC".
            If rbCash.Checked Then ESPLTBNarr1.Text = Mid(mReader.Item("Narr1").ToString, 9) Else ESPLTBNarr1.Text = mReader.Item("Narr1").ToString
            If UCase(Microsoft.VisualBasic.Left(ESPLTBNarr1.Text, 7)) = "CHALLAN" Then ESPLTBNarr1.Text = Mid(ESPLTBNarr1.Text, 9)
            ESPLTBNarr2.Text = mReader.Item("Narr2").ToString
            ESPLTBNarr3.Text = mReader.Item("Narr3").ToString
            ESPLTBNarr4.Text = mReader.Item("Narr4").ToString
            ESPLTBNarr5.Text = mReader.Item("Narr5").ToString
            If mInvoked Or mReader.Item("Status").ToString = "SERVC" Or pAdminPanelCode <> "" Or pGroup <> "" Then ESPLTBNarr6.Text = mReader.Item("Narr6").ToString
            ESPLTBNarr7.Text = mReader.Item("Narr7").ToString
            ESPLTBNarr8.Text = mReader.Item("Narr8").ToString
            ESPLTBNarr9.Text = mReader.Item("Narr9").ToString
            ESPLTBNarr10.Text = mReader.Item("Narr10").ToString
            mFirstTrn = mReader.Item("FirstTrn")
            ' NEW and AMC statuses tick the box. The box is locked in every case.
            If mStatus = "NEW" Or mStatus = "AMC" Then ChkAMC.Checked = True
            ChkAMC.Enabled = False

            mSMan = mReader.Item("SMan")
            ESPLTBSManComm.Text = Format(mReader.Item("SManCommPer"), "0")
            mDealer = mReader.Item("Dealer")

            ESPLTBDealerComm.Text = Format(mReader.Item("DealerCommPer"), "0")
            If mMode = "M" And mVtype <> "S0" Then GpbNameAdd.Visible = True
            LblMName.Text = mReader.Item("InvName").ToString
            lblMAdd.Text = mReader.Item("InvAddress").ToString
            lblMAdd1.Text = mReader.Item("InvAddress1").ToString
            lblMAdd2.Text = mReader.Item("InvAddress2").ToString

            ' Copies of the invoice address, kept apart from the labels.
            mAddonAdd = mReader.Item("InvAddress").ToString
            mAddonAdd1 = mReader.Item("InvAddress1").ToString
            mAddonAdd2 = mReader.Item("InvAddress2").ToString

            txtRemarks.Text = mReader.Item("PerRemarks").ToString
        Loop
        Finally
        ' The reader is closed even if reading a field throws.
        mReader.Close()
        End Try

        ' Commission equals amount times percent over 100, shown with no decimals: 1234 at 5 gives
        ' 61.7, which shows as "62".
        ESPLTBSManAmt.Text = Format(Val(ESPLTBAmt.Text) * Val(ESPLTBSManComm.Text) / 100, 0)
        ESPLTBDealerAmt.Text = Format(Val(ESPLTBAmt.Text) * Val(ESPLTBDealerComm.Text) / 100, 0)
        PickSManDealer(False)

        ' Delete is offered only for bills dated on or after gGSTStartDt. btnSetMark is decided
        ' only for the MASTER user.
        If mInvoked Then
            If mVdt >= gGSTStartDt Then btnDelete.Visible = True
            If gUser = "MASTER" Then
                If (mStatus <> "AMC") And Not mFirstTrn Then btnSetMark.Visible = True Else btnSetMark.Visible = False
            End If
            PickCustomer(True)
            ' The grids are resized, and the current cell is placed at the top-left.
            GridUF.RowCount = 5
            GridUF.CurrentCell = GridUF.Item(0, 0)
            GridAdj.RowCount = 11
            GridAdj.CurrentCell = GridAdj.Item(0, 0)
            gbUF.Visible = False
            gbCancelled.Visible = False
        End If
        gbAdj.Enabled = False
        ' The address check is skipped when mInvInMain is "Y".
        If mInvInMain <> "Y" Then CheckAddress()
    End Sub

    ''' <summary>
    ''' Marks the bill as edited. Filling these boxes in PickBillDetails raises the same events, so
    ''' loading a bill also sets mChange.
    ''' </summary>
    Private Sub ALLCtrlTextChanged(sender As System.Object, e As System.EventArgs) Handles _
        ESPLTBNarr1.TextChanged, ESPLTBNarr2.TextChanged,
        ESPLTBNarr3.TextChanged, ESPLTBNarr4.TextChanged, ESPLTBNarr5.TextChanged,
        ESPLTBNarr6.TextChanged, ESPLTBNarr7.TextChanged, ESPLTBNarr8.TextChanged, ESPLTBNarr9.TextChanged, ESPLTBNarr10.TextChanged, ESPLTBRate.TextChanged, ESPLTBQty.TextChanged
        mChange = True
    End Sub

    ''' <summary>
    ''' A zero quantity, a zero rate or a rate of -9 ends entry without any recalculation. Focus
    ''' moves to btnExit and an Enter key press is sent.
    ''' </summary>
    Private Sub CalculationTextValidating(sender As System.Object, e As System.ComponentModel.CancelEventArgs) Handles ESPLTBRate.Validating, ESPLTBQty.Validating
        Dim mPer As Double
        If Val(ESPLTBQty.Text) = 0 Or Val(ESPLTBRate.Text) = 0 Or Val(ESPLTBRate.Text) = -9 Then
            If Val(ESPLTBRate.Text) = -9 Then
                ' For a rate of -9, this customer's untagged 'EI' rows in ServicesCount are tagged
                ' 'Y' and stamped with type 'XX', the server date and number -9.
                gStrSql = "update ServicesCount set Tag='Y',Vtype='XX',Vdt='" & Format(gServerDate, "dd-MMM-yyyy") & "',Vno= -9 where Type='EI' and isnull(Tag,'')<>'Y' and acno=" & Code
                ExecuteBCA("A", gStrSql, Nothing)
            End If
            btnExit.Focus()
            SendKeys.Send("{ENTER}")
            If ChkEInv.Checked Then
                ' With the e-invoice box ticked, the customer search is flagged as opened from
                ' sales, and a second Enter is sent.
                frmCustomerSearch.pFromSales = True
                SendKeys.Send("{Enter}")
            End If
            Exit Sub
        End If
        ' Inclusive conversion applies only to the rate box, outside company alias "SH", for sale
        ' or AMC bills. With CGST 9 and SGST 9, mPer is 118, so a rate of 1180 becomes 1000.00.
        ' The box is unticked whichever answer is given, so the question is asked once.
        If sender.name = "ESPLTBRate" And gCompAlias <> "SH" Then
            If (rbSale.Checked Or rbAMC.Checked) And chkInclusive.Checked Then
                If MsgBox("Inclusive", vbQuestion + vbYesNo) = vbYes Then
                    mPer = 100 + Val(lblCGSTPer.Text) + Val(lblSGSTPer.Text)
                    ESPLTBRate.Text = Format(Val(ESPLTBRate.Text) / mPer * 100, "#0.00")
                End If
                chkInclusive.Checked = False
            End If
        End If
        Calculations()
        SetGSTInfo()
        ' The commission amounts are recomputed from the new amount, the same way as on load.
        ESPLTBDealerAmt.Text = Format(Val(ESPLTBAmt.Text) * Val(ESPLTBDealerComm.Text) / 100, 0)
        ESPLTBSManAmt.Text = Format(Val(ESPLTBAmt.Text) * Val(ESPLTBSManComm.Text) / 100, 0)
        ' Narration 2 is filled from column 3 of GridUF's current row, so a current row must
        ' exist. Text starting with CHALLAN-NEW or CHALLAN-AMC is never copied, and copying
        ' happens only when Narr2 is empty and no service invoice is ticked.
        If UCase(Microsoft.VisualBasic.Left(GridUF.Item(3, GridUF.CurrentRow.Index).Value, 11)) <> "CHALLAN-NEW" And UCase(Microsoft.VisualBasic.Left(GridUF.Item(3, GridUF.CurrentRow.Index).Value, 11)) <> "CHALLAN-AMC" Then
            If ESPLTBNarr2.Text = "" And Not chkServiceInv.Checked Then
                If UCase(Microsoft.VisualBasic.Left(GridUF.Item(3, GridUF.CurrentRow.Index).Value, 7)) = "CHALLAN" Then
                    ' For challan text, the part after the eighth character is used, so
                    ' "Challan-XYZ" gives "XYZ". It is prefixed with "Extra User: " when the text
                    ' contains "> to <", matched without regard to case.
                    If InStr(GridUF.Item(3, GridUF.CurrentRow.Index).Value, "> to <", CompareMethod.Text) > 0 Then ESPLTBNarr2.Text = "Extra User: "
                    ESPLTBNarr2.Text = ESPLTBNarr2.Text & Mid(GridUF.Item(3, GridUF.CurrentRow.Index).Value, 9)
                ElseIf UCase(Microsoft.VisualBasic.Left(GridUF.Item(3, GridUF.CurrentRow.Index).Value, 7)) <> "" Then
                    ESPLTBNarr2.Text = GridUF.Item(3, GridUF.CurrentRow.Index).Value
                End If
            End If
        End If
        ' For a new e-invoice bill, focus goes to Save, and three Enter key presses are queued.
        If ChkEInv.Checked And mMode = "A" Then
            btnSave.Focus()
            SendKeys.Send("{ENTER}")
            SendKeys.Send("{ENTER}")
            SendKeys.Send("{ENTER}")
        End If
    End Sub
End Class
